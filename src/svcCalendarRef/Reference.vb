' Defines the data-contract classes of a service reference: User, Client, Seller, CashRegister,
' Warehouse, UserType, Activity, ActivityType, Attraction and AttractionGenre, each derived from
' Entity. Each member is a private field marked OptionalField, so a binary-formatted stream that
' lacks the field still loads. Each field is exposed through a DataMember property, so the
' contract serializer reads and writes through the accessors. Every setter compares the incoming
' value with the stored one, by reference for class, string and list members and by Equals for the
' rest. Only on a difference does it store the value and call the inherited RaisePropertyChanged
' with the property's name. The classes reference one another, for example Seller to User and
' CashRegister, and those back to Seller, so an object graph can contain cycles.
Imports System.Runtime.Serialization

Namespace svcCalendarRef
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Partial Public Class User
        Inherits Entity
        
        ''' <summary>
        ''' The field is marked OptionalField, so a binary-formatted stream written without it still
        ''' deserializes and the field keeps its type's default value. The same holds for every
        ''' field below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        ''' <summary>
        ''' Holds whatever Client instance the setter was given. Nothing here copies it, so a User
        ''' and a Seller can share one Client object, and an edit made through one is seen through
        ''' the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' This field backs the member named "EMail", with a capital M. Client spells its member
        ''' "Email", and data member names are matched case-sensitively, so the two names cannot be
        ''' swapped on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        ''' <summary>
        ''' A Boolean that is missing from the stream stays False. The first assignment of True is
        ''' therefore the first change that gets announced.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        ''' <summary>
        ''' A Date field compared through Date.Equals in its setter. See that setter for how Kind is
        ''' treated.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        ''' <summary>
        ''' Plain string with no length or content check anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        ''' <summary>
        ''' Holds a Seller reference. Seller has a User member of its own, and neither setter
        ''' updates the other side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        ''' <summary>
        ''' Holds a reference to a UserType object, which is a class declared further down, not a
        ''' simple value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As UserType
        
        ''' <summary>
        ''' DataMember sits on the property rather than the field, so DataContractSerializer writes
        ''' through this getter and restores through the setter. Deserializing therefore runs the
        ''' change check below once for every member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                ' Returns the stored Guid value, which is a copy because Guid is a structure.
                Return Me.AuthKeyField
            End Get
            Set
                ' Guid.Equals compares by value, so assigning a separately created Guid with the
                ' same bytes counts as no change: nothing is stored and nothing is announced.
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    Me.AuthKeyField = value
                    ' The property name is passed as a string literal. If AuthKey is renamed and
                    ' this string is not, listeners receive a stale name.
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                ' Returns the shared Client instance itself, not a copy.
                Return Me.ClientField
            End Get
            Set
                ' ReferenceEquals compares object identity. A different Client object with
                ' field-for-field identical content still counts as a change, so it is stored and
                ' announced.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    ' Raised after the field is updated, so a handler that reads Client back sees
                    ' the new instance.
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EMail() As String
            Get
                ' Returns the string reference as it was stored.
                Return Me.EMailField
            End Get
            Set
                ' For strings, ReferenceEquals compares instances, not text. For example, with
                ' "abc" stored, a value built at run time as "ab" & "c" is a different instance,
                ' so it is stored and EMail is announced even though the text is the same.
                If (Object.ReferenceEquals(Me.EMailField, value) <> true) Then
                    Me.EMailField = value
                    ' Uses "EMail", matching the property's spelling. Client raises "Email" for
                    ' its own member.
                    Me.RaisePropertyChanged("EMail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GenerateKey() As Boolean
            Get
                ' Returns the Boolean flag. When the member was absent from the stream, this is
                ' False.
                Return Me.GenerateKeyField
            End Get
            Set
                ' Boolean.Equals makes a repeated True-over-True assignment a no-op. Only a real
                ' flip from False to True, or back, reaches the assignment.
                If (Me.GenerateKeyField.Equals(value) <> true) Then
                    Me.GenerateKeyField = value
                    ' Raised only when the flag actually flipped.
                    Me.RaisePropertyChanged("GenerateKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                ' Returns the stored Date value, including its Kind.
                Return Me.LastAccessField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. A value with the same ticks
                ' but Kind Utc instead of Local counts as equal, so the old Kind is kept and no
                ' notification is raised.
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    ' Raised only when the tick count changed.
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                ' May return Nothing when the name was never set or was absent from the stream.
                Return Me.NameField
            End Get
            Set
                ' ReferenceEquals(Nothing, Nothing) is True, so setting Nothing on a name that was
                ' never set does nothing. Clearing a set name to Nothing is a change and is
                ' announced.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                ' Returns the stored string as it is; nothing in this class transforms it.
                Return Me.PasswordField
            End Get
            Set
                ' Password is a DataMember like every other member here, so it is written whenever
                ' the User is serialized. The setter only skips reassignment of the very same
                ' string instance.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                ' Returns the linked Seller, which may itself point back to this User.
                Return Me.SellerField
            End Get
            Set
                ' Replacing the Seller here leaves the old Seller's User member pointing at this
                ' User. A caller that links the two objects both ways must set both sides.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                ' Returns the login name string exactly as it was stored.
                Return Me.UserNameField
            End Get
            Set
                ' Same identity test as the other string members: equal text held in another
                ' instance still reaches the assignment.
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As UserType
            Get
                ' Returns the shared UserType instance, so changes to its Rules list are visible
                ' through every User that holds it.
                Return Me.UserTypeField
            End Get
            Set
                ' UserType is a class, so the test is by instance. Replacing it with a copy that
                ' has the same TypeName and Rules still stores the copy and raises "UserType".
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Client
        Inherits Entity
        
        ''' <summary>
        ''' Address parts are separate strings. The serializer writes each one as its own member, so
        ''' a caller can fill them one at a time.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddComplementField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNeighborHoodField As String
        
        ''' <summary>
        ''' The street number is kept as a string, so values such as "12A" fit, and nothing in this
        ''' class parses them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddNumberField As String
        
        ''' <summary>
        ''' Postal code is a string, so leading zeros are preserved as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddPostalCodeField As String
        
        ''' <summary>
        ''' AddState is typed EnumTypesStates and is compared with Equals in its setter rather than
        ''' with ReferenceEquals.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BusinessTypeField As String
        
        ''' <summary>
        ''' CNPJ is stored as a plain string. No format or check-digit validation happens in this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CNPJField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContactField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        ''' <summary>
        ''' Client's "Email" member, spelled differently from User's "EMail". Both are serialized
        ''' under their own property names.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaxField As String
        
        ''' <summary>
        ''' Fone1 and Fone2 are two independent strings with no ordering or uniqueness rule between
        ''' them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Fone2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FullNameField As String
        
        ''' <summary>
        ''' IE is a plain string. The name is used as it stands.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IEField As String
        
        ''' <summary>
        ''' Missing from the stream means False. A True value is announced once, on its first
        ''' assignment.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsCorporateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SiteField As String
        
        ''' <summary>
        ''' With no Order set, DataContractSerializer writes base Entity members first and then
        ''' these members in ordinal alphabetical order. For example, CNPJ comes before Contact
        ''' because "N" sorts before "o". A deserializer meeting elements out of that order may skip
        ''' them, leaving those fields at their defaults.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                Return Me.AddCityField
            End Get
            Set
                ' String identity test. Setting the same reference again, or Nothing over Nothing,
                ' does not reach the assignment.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    Me.AddCityField = value
                    ' The literal must stay "AddCity" for listeners that match on the property
                    ' name.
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
                ' Any other string instance is stored, even when its text equals the current one.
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
                ' Mixed-case "NeighborHood" is part of the serialized member name. Correcting the
                ' spelling would change the name on the wire.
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
                ' Reference comparison again: reading a form value into a new string on every save
                ' announces a change each time, even with unchanged text.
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
                ' Nothing stored here is trimmed or normalized, so " 01234" and "01234" are kept
                ' as different values.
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
                ' Equals on the state value. Reassigning the state that is already stored neither
                ' stores nor announces anything.
                If (Me.AddStateField.Equals(value) <> true) Then
                    Me.AddStateField = value
                    ' Raised only after the new state is already in the field.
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
                ' Same string identity rule as the other address members.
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
                ' BusinessType is free text in a string, with no lookup against a list of allowed
                ' values here.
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
                ' A CNPJ in another string instance with the same digits counts as a change.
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
                ' Contact is a free-text string with the same identity-based change test.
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
                ' DisplayName and FullName are separate members. Neither setter copies its value
                ' into the other.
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
                ' Raises "Email", not "EMail", so a handler shared between User and Client needs
                ' both spellings.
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
                ' Fax uses the same reference test as every other string member.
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
                ' Setting Fone1 does not touch Fone2, and each raises only its own name.
                If (Object.ReferenceEquals(Me.Fone1Field, value) <> true) Then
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
                ' Fone2 uses the same identity test, independent of Fone1.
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
                ' FullName is stored as given, with no link to DisplayName.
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
                ' IE is compared by reference, like the other strings.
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
                ' Boolean value comparison: only a real flip of IsCorporate is stored and
                ' announced.
                If (Me.IsCorporateField.Equals(value) <> true) Then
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
                ' Site is a plain string. Nothing here checks it as a link.
                If (Object.ReferenceEquals(Me.SiteField, value) <> true) Then
                    Me.SiteField = value
                    Me.RaisePropertyChanged("Site")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Seller
        Inherits Entity
        
        ''' <summary>
        ''' A Seller can be linked to a CashRegister, a Client, a User and a Warehouse at once. Each
        ''' link is just a stored reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As CashRegister
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' Doc is an unvalidated string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Type is typed SimpleTypesSellerType and is compared through Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesSellerType
        
        ''' <summary>
        ''' Back reference to a User. User.Seller can point to this Seller, and the two are not kept
        ''' in step.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As User
        
        ''' <summary>
        ''' Warehouse reference. Warehouse itself holds only a Client, not a Seller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Warehouse
        
        ''' <summary>
        ''' DataMember on the property, so deserializing a Seller runs this setter and its change
        ''' check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As CashRegister
            Get
                Return Me.CashRegisterField
            End Get
            Set
                ' Identity test: a CashRegister copy with equal content still replaces the stored
                ' one.
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    Me.CashRegisterField = value
                    ' Raised after the new CashRegister is stored. CashRegister.Seller is not
                    ' updated here.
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
                ' Seller's Client is independent of its User's Client, and the two may differ.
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
                ' Doc is compared by string instance, not by text.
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
                ' Seller.Name is its own member and is not tied to User.Name.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesSellerType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Equals on the seller type, so reassigning the current type is a no-op.
                If (Me.TypeField.Equals(value) <> true) Then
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
                ' Reference test. Pointing Seller.User at another User leaves the previous User's
                ' Seller member unchanged.
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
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
                ' Identity test on the Warehouse reference.
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CashRegister
        Inherits Entity
        
        ''' <summary>
        ''' The register's owning Client, stored by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Back reference to a Seller. Seller.CashRegister and CashRegister.Seller can form a
        ''' two-object cycle, and neither setter maintains the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        ''' <summary>
        ''' Status is typed SimpleTypesCashRegisterStatus and is compared with Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesCashRegisterStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Decimal amount. It is 0 when absent from the stream.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test, as in the other Client members.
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
                ' The register's Name string follows the same reference rule.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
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
                ' Changing Seller here does not clear the old Seller's CashRegister member.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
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
                ' Equals on the status value, so only a different status is stored and announced.
                If (Me.StatusField.Equals(value) <> true) Then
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
                ' Type is compared by Equals, independently of Status.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns the stored Decimal, including the scale it was stored with.
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. With 10.5 stored, assigning
                ' 10.50 counts as equal, so the stored scale stays and ToString still gives
                ' "10.5".
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    ' Raised only when the numeric amount actually differs.
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Warehouse
        Inherits Entity
        
        ''' <summary>
        ''' The warehouse's Client reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Type is typed SimpleTypesWarehouseType and is compared through Equals.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity comparison on Client.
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
                ' Name follows the same string instance rule.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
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
                ' Equals on the warehouse type, so a repeated assignment is a no-op.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Partial Public Class UserType
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' The rule list is held by reference. Code that calls Add or Remove on the list changes it
        ''' without passing through the setter, so no "Rules" notification is raised for such edits.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As System.Collections.Generic.List(Of EnumTypesRules)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                ' Returns the stored Description string.
                Return Me.DescriptionField
            End Get
            Set
                ' Description uses the same string identity test.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As System.Collections.Generic.List(Of EnumTypesRules)
            Get
                ' Returns the live list, not a copy. Callers that modify it affect every holder of
                ' this UserType.
                Return Me.RulesField
            End Get
            Set
                ' Only a different list instance counts. For example, assigning a new list with
                ' the same three rules raises "Rules", while re-assigning the same list does
                ' nothing.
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
                ' TypeName uses the same identity comparison as the other strings.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Activity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Activity
        Inherits Entity
        
        ''' <summary>
        ''' The Activity's Client, stored by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' ProductorUser holds a User reference. That User may in turn reference a Client and a
        ''' Seller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductorUserField As User
        
        ''' <summary>
        ''' Rating is a string, so nothing here restricts it to a numeric range.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        ''' <summary>
        ''' Release is a string, not a Date, so any text is accepted and no date parsing happens.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        ''' <summary>
        ''' Status is typed SimpleTypesActivityStatus and is compared with Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesActivityStatus
        
        ''' <summary>
        ''' Type references an ActivityType object, which is a class, so its setter tests identity.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As ActivityType
        
        ''' <summary>
        ''' UseEcommerce is a Boolean that defaults to False when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseEcommerceField As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test on Client.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Description follows the same string reference rule.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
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
                ' Name follows the same string reference rule.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProductorUser() As User
            Get
                Return Me.ProductorUserField
            End Get
            Set
                ' Replacing the User here does not change anything on that User.
                If (Object.ReferenceEquals(Me.ProductorUserField, value) <> true) Then
                    Me.ProductorUserField = value
                    Me.RaisePropertyChanged("ProductorUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rating() As String
            Get
                Return Me.RatingField
            End Get
            Set
                ' Rating strings are compared by instance, so equal text in a new instance is
                ' announced.
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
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
                ' Release strings are compared by instance, like Rating.
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
                    Me.ReleaseField = value
                    Me.RaisePropertyChanged("Release")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesActivityStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Equals on status, so reassigning the current status neither stores nor raises.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As ActivityType
            Get
                Return Me.TypeField
            End Get
            Set
                ' ActivityType is a class, so a copy with the same TypeName still replaces the
                ' stored instance and raises "Type".
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseEcommerce() As Boolean
            Get
                Return Me.UseEcommerceField
            End Get
            Set
                ' Only a real change of UseEcommerce is stored and announced.
                If (Me.UseEcommerceField.Equals(value) <> true) Then
                    Me.UseEcommerceField = value
                    Me.RaisePropertyChanged("UseEcommerce")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ActivityType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ActivityType
        Inherits Entity
        
        ''' <summary>
        ''' ActivityType carries only two strings beyond what Entity provides.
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
                ' Same identity test as every other string setter.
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
                ' TypeName change check. The stored string is replaced only by a different
                ' instance.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Attraction", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Attraction
        Inherits Entity
        
        ''' <summary>
        ''' Attraction links to an Activity, which links to a Client, so serializing an Attraction
        ''' also writes that Activity and its Client.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Featured is a string, not a Boolean, so any text is accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FeaturedField As String
        
        ''' <summary>
        ''' MasterGenre references an AttractionGenre object that can be shared by many Attractions.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MasterGenreField As AttractionGenre
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        ''' <summary>
        ''' Status is typed SimpleTypesAttractionStatus and is compared with Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesAttractionStatus
        
        ''' <summary>
        ''' Title and Name are separate members, and neither setter fills in the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TitleField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Identity test: another Activity object with the same content still counts as a
                ' change.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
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
                ' Same string identity test as the other Description members.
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
                ' Featured text is compared by instance, not by content.
                If (Object.ReferenceEquals(Me.FeaturedField, value) <> true) Then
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
                ' AttractionGenre is a class, so a reassigned copy of the same genre is stored and
                ' announced.
                If (Object.ReferenceEquals(Me.MasterGenreField, value) <> true) Then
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
                ' Name follows the same string reference rule.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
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
                ' Rating follows the same string reference rule as Activity.Rating.
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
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
                ' Release follows the same string reference rule as Activity.Release.
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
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
                ' Equals on status, so only a different status reaches the assignment.
                If (Me.StatusField.Equals(value) <> true) Then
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
                ' Title strings are compared by instance.
                If (Object.ReferenceEquals(Me.TitleField, value) <> true) Then
                    Me.TitleField = value
                    Me.RaisePropertyChanged("Title")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AttractionGenre", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class AttractionGenre
        Inherits Entity
        
        ''' <summary>
        ''' AttractionGenre carries just a Description and a Name beyond Entity's members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Description uses the identity test: Nothing over Nothing is a no-op, and Nothing
                ' over a set value is announced.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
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
                ' Name is compared by string instance. A renamed genre is seen through every
                ' Attraction that shares this object.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
    End Class
    
End Namespace
