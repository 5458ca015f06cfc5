' Defines the data contracts for ticket types, users, user types, clients, sellers, cash registers
' and warehouses as they are exchanged through DataContractSerializer. Every record class inherits
' Entity, which supplies the shared identity and audit members, a slot for XML elements this side
' does not recognize, and the PropertyChanged event. Each public property wraps a private field.
' Its setter stores a new value only when it differs from the stored one, then calls
' RaisePropertyChanged with the property's own name, so bound views refresh only on real changes.
' Records point at each other through plain object references, so one message can carry a nested
' graph, such as a User together with its Client, Seller and UserType.
Imports System.Runtime.Serialization

Namespace svcTicketTypeRef
    
    ''' <summary>
    ''' Wire contract named TicketType in the model namespace. Because Name and Namespace are fixed
    ''' in the attribute, renaming the VB class leaves the wire format alone, but editing either
    ''' argument stops incoming TicketType elements from matching this class. On the wire, the
    ''' inherited Entity members come first, then these members in alphabetical order.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class TicketType
        Inherits Entity
        
        ''' <summary>
        ''' OptionalField lets a formatter stream that lacks this field still deserialize, leaving
        ''' the field at its default (Nothing here) instead of failing. Every field marked this way
        ''' in the file behaves the same.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCoderField As CredentialCoder
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelField As CredentialModel
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Holds a Numerator record. Numerator is listed as a known type on Entity, so it can also
        ''' travel where an Entity-typed value is expected.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeratorField As Numerator
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLayoutField As TicketLayout
        
        ''' <summary>
        ''' Decimal field, so a message without this element leaves it at zero rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        '''<summary>
        '''Gets or sets the CredentialCoder value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCoder() As CredentialCoder
            Get
                Return Me.CredentialCoderField
            End Get
            Set
                ' ReferenceEquals compares identity, not content. Assigning the same
                ' CredentialCoder instance does nothing. Assigning a different instance holding
                ' identical data still replaces the field and raises the event. Assigning Nothing
                ' while Nothing is stored raises nothing.
                If (Object.ReferenceEquals(Me.CredentialCoderField, value) <> true) Then
                    Me.CredentialCoderField = value
                    Me.RaisePropertyChanged("CredentialCoder")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CredentialModel value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModel() As CredentialModel
            Get
                Return Me.CredentialModelField
            End Get
            Set
                ' Same identity test as CredentialCoder: handlers are notified only when a
                ' different CredentialModel object, or Nothing in place of an object, is assigned.
                If (Object.ReferenceEquals(Me.CredentialModelField, value) <> true) Then
                    Me.CredentialModelField = value
                    Me.RaisePropertyChanged("CredentialModel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Strings are compared by reference here too. A String built at run time with the
                ' same text as the stored one counts as a change and raises PropertyChanged. Only
                ' the very same instance, or Nothing over Nothing, is skipped.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Numerator value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numerator() As Numerator
            Get
                Return Me.NumeratorField
            End Get
            Set
                ' Replacing the Numerator object raises "Numerator". Changing members inside the
                ' current Numerator does not pass through this setter, so no event fires here for
                ' that.
                If (Object.ReferenceEquals(Me.NumeratorField, value) <> true) Then
                    Me.NumeratorField = value
                    Me.RaisePropertyChanged("Numerator")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the TicketLayout value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLayout() As TicketLayout
            Get
                Return Me.TicketLayoutField
            End Get
            Set
                ' Identity comparison again: a TicketLayout edited in place raises nothing on this
                ' record; only swapping in another instance does.
                If (Object.ReferenceEquals(Me.TicketLayoutField, value) <> true) Then
                    Me.TicketLayoutField = value
                    Me.RaisePropertyChanged("TicketLayout")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Value value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 1.0 stored,
                ' assigning 1.00 counts as unchanged: the field keeps 1.0 and no event fires. Code
                ' that reads back the assigned scale would see the old one.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base contract for every record in this file. The KnownType list names the subclasses
    ''' DataContractSerializer will accept where a value declared as Entity arrives as a derived
    ''' type. Without an entry, that subclass is rejected in such a position. A new class inheriting
    ''' Entity that must travel through an Entity-typed slot needs its own entry here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Entity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Numerator)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(TicketType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(TicketLayout)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CredentialModelType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ActivityType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Activity)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CredentialModel)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CredentialCoder)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(UserType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Warehouse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CashRegister)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Seller)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Client)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(User))>  _
    Public Class Entity
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives any XML elements from an incoming message that match no data member, so a
        ''' record that is read and written back still carries them. NonSerialized keeps this buffer
        ''' out of binary formatter streams.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Boolean field; absent from the message means False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InactiveField As Boolean
        
        ''' <summary>
        ''' Date field; absent from the message means Date.MinValue, not Nothing, because Date is a
        ''' value type.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertDateField As Date
        
        ''' <summary>
        ''' The audit user is itself an Entity, so it carries its own InsertUser and UpdateUser
        ''' references, and the nesting can go several levels deep in one message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As User
        
        ''' <summary>
        ''' Long identifier; a record whose message omits it keeps zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        ''' <summary>
        ''' Same shape as InsertUserField: a full User object, not just a key, is carried for the
        ''' last editor.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUserField As User
        
        ''' <summary>
        ''' DataContractSerializer fills this property while reading and writes its contents back
        ''' out while writing. Unlike the data members, it raises no PropertyChanged. Clearing it
        ''' between reading a record and sending it back drops the elements it was preserving.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Inactive value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Inactive() As Boolean
            Get
                Return Me.InactiveField
            End Get
            Set
                ' Boolean.Equals means only an actual flip between True and False stores the value
                ' and notifies.
                If (Me.InactiveField.Equals(value) <> true) Then
                    Me.InactiveField = value
                    Me.RaisePropertyChanged("Inactive")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the InsertDate value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertDate() As Date
            Get
                Return Me.InsertDateField
            End Get
            Set
                ' DateTime.Equals compares ticks only and ignores Kind. With 10:00 Local stored,
                ' assigning 10:00 Utc with the same ticks counts as unchanged, so the field keeps
                ' the Local kind and no event fires.
                If (Me.InsertDateField.Equals(value) <> true) Then
                    Me.InsertDateField = value
                    Me.RaisePropertyChanged("InsertDate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the InsertUser value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As User
            Get
                Return Me.InsertUserField
            End Get
            Set
                ' Compared by reference: assigning another User object that describes the same
                ' person still raises "InsertUser".
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UID value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' Value comparison on Long. Assigning 5 over 5 is a no-op; assigning 5 over 0
                ' stores it and raises "UID".
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UpdateDate value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                Return Me.UpdateDateField
            End Get
            Set
                ' Same tick-only comparison as InsertDate: a value differing from the stored one
                ' only in Kind leaves the stored Kind in place.
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UpdateUser value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateUser() As User
            Get
                Return Me.UpdateUserField
            End Get
            Set
                ' Identity test as for InsertUser; a User mutated in place produces no
                ' "UpdateUser" notification here.
                If (Object.ReferenceEquals(Me.UpdateUserField, value) <> true) Then
                    Me.UpdateUserField = value
                    Me.RaisePropertyChanged("UpdateUser")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves Entity and every subclass. Subscribers receive the record as sender and
        ''' the public property name as text, so each string passed to RaisePropertyChanged must
        ''' match its property's name exactly, or bindings on that property will not refresh.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only Entity and its subclasses raise the event. VB's RaiseEvent does
        ''' nothing when no handler is attached, so setters also work while the serializer fills a
        ''' fresh object before anyone has subscribed. Handlers run synchronously, before the
        ''' calling setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' User lives in the Taltelor.Model.Security contract namespace, while most records live in
    ''' Taltelor.Model. The namespace is part of the contract identity, so moving a class between
    ''' them breaks matching with the service.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Public Class User
        Inherits Entity
        
        ''' <summary>
        ''' Guid field; its setter compares by value, so two Guid instances with equal contents
        ''' count as the same.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        ''' <summary>
        ''' A User can hold a Client record directly, and Seller also holds a Client, so one message
        ''' may carry the same client data in more than one place.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        ''' <summary>
        ''' Seller also has a User property, so the two records can point at each other. None of
        ''' these contracts sets IsReference, so DataContractSerializer with default settings writes
        ''' each reference as a nested copy and throws on such a cycle. A graph being sent must
        ''' therefore not loop back on itself.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        ''' <summary>
        ''' The UserType record lives in the same Security contract namespace as User.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As UserType
        
        '''<summary>
        '''Gets or sets the AuthKey value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                Return Me.AuthKeyField
            End Get
            Set
                ' Guid.Equals compares all 128 bits, so only a genuinely different key stores and
                ' raises "AuthKey".
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    Me.AuthKeyField = value
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test: assigning a copy of the current Client, even one with identical
                ' data, raises "Client".
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the EMail value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EMail() As String
            Get
                Return Me.EMailField
            End Get
            Set
                ' The data member name comes from the property name, so "EMail" here and "Email"
                ' on Client are distinct XML element names. Changing the capitalization of either
                ' stops it from matching the service's field.
                If (Object.ReferenceEquals(Me.EMailField, value) <> true) Then
                    Me.EMailField = value
                    Me.RaisePropertyChanged("EMail")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the GenerateKey value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GenerateKey() As Boolean
            Get
                Return Me.GenerateKeyField
            End Get
            Set
                ' Boolean value comparison: only a real flip stores the value and notifies
                ' "GenerateKey".
                If (Me.GenerateKeyField.Equals(value) <> true) Then
                    Me.GenerateKeyField = value
                    Me.RaisePropertyChanged("GenerateKey")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the LastAccess value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                Return Me.LastAccessField
            End Get
            Set
                ' DateTime.Equals ignores Kind, so reassigning the same instant with a different
                ' Kind leaves LastAccess and its Kind unchanged and raises nothing.
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Reference comparison on String, as in the other classes: equal text in a
                ' different instance still counts as a change.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Password value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Stored and sent exactly as assigned; this setter does no transformation of the
                ' text, only the reference check before storing.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Seller value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                ' Replacing the Seller object raises "Seller". Whether that Seller's own User
                ' points back here is not checked; see SellerField.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UserName value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                ' Reference comparison: equal text held in a distinct String instance still raises
                ' "UserName".
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UserType value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As UserType
            Get
                Return Me.UserTypeField
            End Get
            Set
                ' Identity test only: assigning a different UserType instance notifies even when
                ' it has the same TypeName and Rules.
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wire contract for a client record in the model namespace. It has eighteen members, which are
    ''' written alphabetically after the inherited Entity members. Address parts are separate string
    ''' members, and the state is an enum.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Client
        Inherits Entity
        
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
        ''' Enum field; an absent element leaves the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BusinessTypeField As String
        
        ''' <summary>
        ''' Plain String; nothing in this class checks its format or length.
        ''' </summary>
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
        ''' Boolean; absent from the message means False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsCorporateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SiteField As String
        
        '''<summary>
        '''Gets or sets the AddCity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                Return Me.AddCityField
            End Get
            Set
                ' Like every String setter in this class, this compares by reference, so a freshly
                ' built String with the same text as the stored one counts as a change.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    Me.AddCityField = value
                    Me.RaisePropertyChanged("AddCity")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddComplement value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddComplement() As String
            Get
                Return Me.AddComplementField
            End Get
            Set
                ' Same reference test as AddCity; Nothing over Nothing is the only way an empty
                ' value is skipped.
                If (Object.ReferenceEquals(Me.AddComplementField, value) <> true) Then
                    Me.AddComplementField = value
                    Me.RaisePropertyChanged("AddComplement")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddNeighborHood value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddNeighborHood() As String
            Get
                Return Me.AddNeighborHoodField
            End Get
            Set
                ' Reference comparison; an empty String over Nothing, or Nothing over an empty
                ' String, counts as a change.
                If (Object.ReferenceEquals(Me.AddNeighborHoodField, value) <> true) Then
                    Me.AddNeighborHoodField = value
                    Me.RaisePropertyChanged("AddNeighborHood")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddNumber value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddNumber() As String
            Get
                Return Me.AddNumberField
            End Get
            Set
                ' Kept as a String, so values such as "12A" or "s/n" are stored unchanged; no
                ' numeric parsing happens here.
                If (Object.ReferenceEquals(Me.AddNumberField, value) <> true) Then
                    Me.AddNumberField = value
                    Me.RaisePropertyChanged("AddNumber")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddPostalCode value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddPostalCode() As String
            Get
                Return Me.AddPostalCodeField
            End Get
            Set
                ' Stored verbatim. Formatting differences such as a hyphen or spaces are not
                ' normalized, so two codes differing only in punctuation are different values.
                If (Object.ReferenceEquals(Me.AddPostalCodeField, value) <> true) Then
                    Me.AddPostalCodeField = value
                    Me.RaisePropertyChanged("AddPostalCode")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddState value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddState() As EnumTypesStates
            Get
                Return Me.AddStateField
            End Get
            Set
                ' Enum.Equals matches only the same enum type and the same underlying value, so
                ' reassigning the current state is a no-op and raises nothing.
                If (Me.AddStateField.Equals(value) <> true) Then
                    Me.AddStateField = value
                    Me.RaisePropertyChanged("AddState")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the AddStreet value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddStreet() As String
            Get
                Return Me.AddStreetField
            End Get
            Set
                ' Reference test, as for the other address parts.
                If (Object.ReferenceEquals(Me.AddStreetField, value) <> true) Then
                    Me.AddStreetField = value
                    Me.RaisePropertyChanged("AddStreet")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the BusinessType value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BusinessType() As String
            Get
                Return Me.BusinessTypeField
            End Get
            Set
                ' Free-text String with the same reference-based change check.
                If (Object.ReferenceEquals(Me.BusinessTypeField, value) <> true) Then
                    Me.BusinessTypeField = value
                    Me.RaisePropertyChanged("BusinessType")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CNPJ value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CNPJ() As String
            Get
                Return Me.CNPJField
            End Get
            Set
                ' Any String, including Nothing, is stored as given; this setter performs no
                ' validation of the document number.
                If (Object.ReferenceEquals(Me.CNPJField, value) <> true) Then
                    Me.CNPJField = value
                    Me.RaisePropertyChanged("CNPJ")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Contact value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Contact() As String
            Get
                Return Me.ContactField
            End Get
            Set
                ' Reference-based change check; no event when the same String instance is
                ' reassigned.
                If (Object.ReferenceEquals(Me.ContactField, value) <> true) Then
                    Me.ContactField = value
                    Me.RaisePropertyChanged("Contact")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the DisplayName value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DisplayName() As String
            Get
                Return Me.DisplayNameField
            End Get
            Set
                ' Kept separately from FullName; setting one never changes or notifies the other.
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> true) Then
                    Me.DisplayNameField = value
                    Me.RaisePropertyChanged("DisplayName")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Email value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Email() As String
            Get
                Return Me.EmailField
            End Get
            Set
                ' Spelled "Email" here against "EMail" on User; each spelling is its own contract
                ' member name and must stay as it is.
                If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
                    Me.EmailField = value
                    Me.RaisePropertyChanged("Email")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Fax value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fax() As String
            Get
                Return Me.FaxField
            End Get
            Set
                ' String member with the reference-based change check used throughout.
                If (Object.ReferenceEquals(Me.FaxField, value) <> true) Then
                    Me.FaxField = value
                    Me.RaisePropertyChanged("Fax")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Fone1 value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fone1() As String
            Get
                Return Me.Fone1Field
            End Get
            Set
                ' Fone1 and Fone2 are independent members; clearing one does not shift the other.
                If (Object.ReferenceEquals(Me.Fone1Field, value) <> true) Then
                    Me.Fone1Field = value
                    Me.RaisePropertyChanged("Fone1")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Fone2 value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Fone2() As String
            Get
                Return Me.Fone2Field
            End Get
            Set
                ' Same reference test as Fone1.
                If (Object.ReferenceEquals(Me.Fone2Field, value) <> true) Then
                    Me.Fone2Field = value
                    Me.RaisePropertyChanged("Fone2")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the FullName value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FullName() As String
            Get
                Return Me.FullNameField
            End Get
            Set
                ' Independent of DisplayName; see that setter.
                If (Object.ReferenceEquals(Me.FullNameField, value) <> true) Then
                    Me.FullNameField = value
                    Me.RaisePropertyChanged("FullName")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the IE value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IE() As String
            Get
                Return Me.IEField
            End Get
            Set
                ' Stored verbatim with the usual reference test.
                If (Object.ReferenceEquals(Me.IEField, value) <> true) Then
                    Me.IEField = value
                    Me.RaisePropertyChanged("IE")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the IsCorporate value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsCorporate() As Boolean
            Get
                Return Me.IsCorporateField
            End Get
            Set
                ' Boolean value comparison: only a flip between True and False raises
                ' "IsCorporate".
                If (Me.IsCorporateField.Equals(value) <> true) Then
                    Me.IsCorporateField = value
                    Me.RaisePropertyChanged("IsCorporate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Site value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Site() As String
            Get
                Return Me.SiteField
            End Get
            Set
                ' Stored as given; no URL parsing or checking happens here.
                If (Object.ReferenceEquals(Me.SiteField, value) <> true) Then
                    Me.SiteField = value
                    Me.RaisePropertyChanged("Site")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wire contract for a seller in the model namespace. It links to a CashRegister, a Client, a
    ''' User and a Warehouse, and several of those link back: CashRegister.Seller and User.Seller
    ''' can point at this record.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Seller
        Inherits Entity
        
        ''' <summary>
        ''' CashRegister has its own Seller property, another pair that can form a cycle, which the
        ''' serializer rejects under default settings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As CashRegister
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Enum field; absent from the message means the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesSellerType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Warehouse
        
        '''<summary>
        '''Gets or sets the CashRegister value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As CashRegister
            Get
                Return Me.CashRegisterField
            End Get
            Set
                ' Identity comparison: only a different CashRegister instance, or Nothing, stores
                ' and raises "CashRegister".
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    Me.CashRegisterField = value
                    Me.RaisePropertyChanged("CashRegister")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test as on the other Client properties.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Doc value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Doc() As String
            Get
                Return Me.DocField
            End Get
            Set
                ' Stored as given, with the String reference check.
                If (Object.ReferenceEquals(Me.DocField, value) <> true) Then
                    Me.DocField = value
                    Me.RaisePropertyChanged("Doc")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Reference test on String; equal text in a new instance still notifies.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Type value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesSellerType
            Get
                Return Me.TypeField
            End Get
            Set
                ' The property is named Type, and that name is also its wire element name.
                ' Enum.Equals compares type and underlying value.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the User value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User() As User
            Get
                Return Me.UserField
            End Get
            Set
                ' Identity test; see SellerField on User for the back-reference between the two
                ' records.
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                    Me.UserField = value
                    Me.RaisePropertyChanged("User")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Warehouse value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warehouse() As Warehouse
            Get
                Return Me.WarehouseField
            End Get
            Set
                ' Replacing the Warehouse object raises "Warehouse"; a Warehouse edited in place
                ' does not notify through this record.
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wire contract for a cash register in the model namespace. It carries a Decimal amount plus
    ''' two enums for status and type, and links to a Client and a Seller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CashRegister
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Seller can point back to this record through its CashRegister property.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        ''' <summary>
        ''' Enum field; absent from the message means the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesCashRegisterStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Decimal field; absent from the message means zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test as on the other Client properties.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Reference test on String.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Seller value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                ' Identity test only. Assigning a Seller whose CashRegister is not this record is
                ' accepted without any check.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Status value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesCashRegisterStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Enum.Equals: reassigning the current status is a no-op and raises nothing.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Type value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesCashRegisterType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Same enum comparison as Status, on the register's type enum.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Value value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals ignores scale. With 10.5 stored, assigning 10.50 leaves the field
                ' at 10.5 and raises nothing, while assigning 10.51 stores it and raises "Value".
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wire contract for a warehouse in the model namespace: a Client link, a name and a type enum,
    ''' written after the Entity members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Warehouse
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Enum field; absent from the message means the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesWarehouseType
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test as on the other Client properties.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Reference test on String.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Type value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesWarehouseType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Enum.Equals: only a different enum value stores and raises "Type".
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wire contract for a user type in the Security namespace, shared with User. It holds a
    ''' description, a name and a list of rule values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Public Class UserType
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' The whole List is one data member. When the element is present, deserialization fills
        ''' this field with a list; when it is absent, the field stays Nothing, so callers must
        ''' handle a missing list.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As System.Collections.Generic.List(Of EnumTypesRules)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Reference test on String.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Rules value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As System.Collections.Generic.List(Of EnumTypesRules)
            Get
                Return Me.RulesField
            End Get
            Set
                ' Only replacing the list object is seen here. Rules.Add or Rules.Remove on the
                ' current list changes its contents without passing through this setter, so no
                ' "Rules" event fires for them.
                If (Object.ReferenceEquals(Me.RulesField, value) <> true) Then
                    Me.RulesField = value
                    Me.RaisePropertyChanged("Rules")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the TypeName value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                Return Me.TypeNameField
            End Get
            Set
                ' Reference test on String; equal text in a new instance still raises "TypeName".
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
End Namespace
