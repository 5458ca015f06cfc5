' Defines the data contract classes exchanged with the ticket-type service and the proxy that
' calls it. Each class keeps state in private backing fields behind DataMember properties. A
' setter stores a new value and calls RaisePropertyChanged with the property's name only when the
' value differs: reference identity decides for objects, strings and arrays, and Equals decides
' for numbers, Booleans and enums. CredentialModel links to an Activity and a CredentialCoder, and
' Numerator and TicketLayout each link to an Activity. TicketTypeClient forwards each ITicketType
' call to its channel and returns these types.
Imports System.Runtime.Serialization

Namespace svcTicketTypeRef
    
    ''' <summary>
    ''' The class carries both DataContract and Serializable. DataContractSerializer follows the
    ''' DataContract and reads and writes through the DataMember properties. A formatter driven by
    ''' Serializable works on the private fields instead, which is why each field also has
    ''' OptionalField, so that a stream lacking it still loads. With no Order given, Entity's
    ''' members come first, then these alphabetically: Client, Description, Name, Number,
    ''' NumberIncrement, NumberSeed, Prefix, Sufix.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="CredentialCoder", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CredentialCoder
        Inherits Entity
        
        ''' <summary>
        ''' The field holds whatever Client reference was assigned, with no copy made. Changes made
        ''' later through that same Client object therefore show here without any notification from
        ''' this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
        ''' <summary>
        ''' NumberIncrementField is an Integer, while NumberField and NumberSeedField are Long. An
        ''' increment above 2,147,483,647 cannot be stored here even though Number and NumberSeed
        ''' can hold far larger values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberIncrementField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberSeedField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrefixField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SufixField As String
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                ' The getter returns the stored reference itself. Callers reach the shared Client
                ' object, not a snapshot of it.
                Return Me.ClientField
            End Get
            Set
                ' ReferenceEquals compares identity. Assigning the same Client instance again does
                ' nothing, and assigning Nothing when the field is already Nothing does nothing. A
                ' different instance with identical content counts as a change and triggers
                ' RaisePropertyChanged.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Strings are compared by identity as well. A Description built at run time, for
                ' example read from input, that equals the stored text but is a separate instance
                ' still passes this test and triggers the notification.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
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
                ' Name follows the same identity rule as Description. Equal text does not suppress
                ' the call unless it is the very same string instance.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Number value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                Return Me.NumberField
            End Get
            Set
                ' Number is a Long, so Equals compares values. Setting 42 over a stored 42 skips
                ' everything, while setting 42 over 41 stores it and calls
                ' RaisePropertyChanged("Number").
                If (Me.NumberField.Equals(value) <> true) Then
                    Me.NumberField = value
                    Me.RaisePropertyChanged("Number")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the NumberIncrement value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberIncrement() As Integer
            Get
                Return Me.NumberIncrementField
            End Get
            Set
                ' The comparison is by value. A new object starts at 0, so assigning 0 to a fresh
                ' instance raises nothing.
                If (Me.NumberIncrementField.Equals(value) <> true) Then
                    Me.NumberIncrementField = value
                    Me.RaisePropertyChanged("NumberIncrement")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the NumberSeed value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberSeed() As Long
            Get
                Return Me.NumberSeedField
            End Get
            Set
                ' NumberSeed uses the same value test. During deserialization the setter runs as
                ' well, so a non-zero seed read from a message triggers the notification once.
                If (Me.NumberSeedField.Equals(value) <> true) Then
                    Me.NumberSeedField = value
                    Me.RaisePropertyChanged("NumberSeed")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Prefix value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Prefix() As String
            Get
                Return Me.PrefixField
            End Get
            Set
                ' Prefix is compared by identity, like the other string members. Assigning Nothing
                ' over a stored string counts as a change and notifies.
                If (Object.ReferenceEquals(Me.PrefixField, value) <> true) Then
                    Me.PrefixField = value
                    Me.RaisePropertyChanged("Prefix")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Sufix value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sufix() As String
            Get
                Return Me.SufixField
            End Get
            Set
                ' The DataMember takes its wire name, Sufix, from the property name, and the same
                ' text is passed to RaisePropertyChanged. Renaming the property changes the
                ' contract, and the literal must be edited along with it.
                If (Object.ReferenceEquals(Me.SufixField, value) <> true) Then
                    Me.SufixField = value
                    Me.RaisePropertyChanged("Sufix")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The wire order is alphabetical after Entity's members: Activity, Coder, Description, Name,
    ''' Type, UseSector. The Serializable path works on the fields listed below instead.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModel", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CredentialModel
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' CoderField links this model to a CredentialCoder. The CredentialCoder is held by
        ''' reference, so one coder object can be shared by several models.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoderField As CredentialCoder
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' TypeField is a class, not an enum. Its setter therefore compares by reference, unlike
        ''' Activity.Status, which compares by value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As CredentialModelType
        
        ''' <summary>
        ''' UseSectorField defaults to False. A message that omits UseSector leaves it False, which
        ''' cannot be told apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseSectorField As Boolean
        
        '''<summary>
        '''Gets or sets the Activity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Reassigning the same Activity instance is ignored. An Activity deserialized
                ' separately for the same record is a different object and triggers a
                ' notification.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Coder value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Coder() As CredentialCoder
            Get
                Return Me.CoderField
            End Get
            Set
                ' Coder follows the identity rule. Replacing the coder with a freshly fetched copy
                ' of the same coder still reports a change.
                If (Object.ReferenceEquals(Me.CoderField, value) <> true) Then
                    Me.CoderField = value
                    Me.RaisePropertyChanged("Coder")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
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
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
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
        Public Property Type() As CredentialModelType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Two CredentialModelType objects loaded separately are distinct references even
                ' if their fields match. Swapping one for the other notifies, and only assigning
                ' the identical instance is skipped.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UseSector value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseSector() As Boolean
            Get
                Return Me.UseSectorField
            End Get
            Set
                ' Boolean Equals compares values. Setting True over False notifies, and setting
                ' False on a new object does nothing.
                If (Me.UseSectorField.Equals(value) <> true) Then
                    Me.UseSectorField = value
                    Me.RaisePropertyChanged("UseSector")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Activity has nine members, serialized after Entity's in this order: Client, Description,
    ''' Name, ProductorUser, Rating, Release, Status, Type, UseEcommerce.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="Activity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Activity
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductorUserField As User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        ''' <summary>
        ''' StatusField holds Null until assigned, because 0 is that enum's default. A message
        ''' without Status leaves it Null.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesActivityStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As ActivityType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseEcommerceField As Boolean
        
        '''<summary>
        '''Gets or sets the Client value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Client is compared by identity, so a change in the referenced Client's own
                ' fields raises nothing here.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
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
        
        '''<summary>
        '''Gets or sets the Name value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the ProductorUser value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProductorUser() As User
            Get
                Return Me.ProductorUserField
            End Get
            Set
                ' ProductorUser holds a User by reference. Only assigning a different instance,
                ' including Nothing, triggers RaisePropertyChanged.
                If (Object.ReferenceEquals(Me.ProductorUserField, value) <> true) Then
                    Me.ProductorUserField = value
                    Me.RaisePropertyChanged("ProductorUser")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Rating value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rating() As String
            Get
                Return Me.RatingField
            End Get
            Set
                ' Rating is a String, not a number, so it is compared by identity and equal text
                ' in a new instance still notifies.
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
                    Me.RatingField = value
                    Me.RaisePropertyChanged("Rating")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Release value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Release() As String
            Get
                Return Me.ReleaseField
            End Get
            Set
                ' Release is also a String under the identity rule. The setter does not parse or
                ' check its content.
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
                    Me.ReleaseField = value
                    Me.RaisePropertyChanged("Release")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Status value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesActivityStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Status compares enum values with Equals. Setting Active over Active is skipped,
                ' and setting Inactive over Active notifies.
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
        Public Property Type() As ActivityType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Type is an ActivityType object, so it is compared by reference, not by its
                ' TypeName text.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the UseEcommerce value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseEcommerce() As Boolean
            Get
                Return Me.UseEcommerceField
            End Get
            Set
                ' UseEcommerce is a value comparison on a Boolean, which starts as False.
                If (Me.UseEcommerceField.Equals(value) <> true) Then
                    Me.UseEcommerceField = value
                    Me.RaisePropertyChanged("UseEcommerce")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ActivityType and CredentialModelType have the same two string members, but they are separate
    ''' classes with separate contract names. An instance of one cannot be used where the other is
    ''' expected.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="ActivityType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ActivityType
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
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
                ' Description is compared by identity. Equal text in a new string instance
                ' notifies.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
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
                ' TypeName uses the same identity test. Assigning Nothing over a stored name
                ' counts as a change.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModelType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CredentialModelType
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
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
                ' Same identity rule as ActivityType.Description. The setter stores the reference
                ' as given.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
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
                ' TypeName is compared by reference, so a run-time string equal to the current one
                ' still notifies.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Serialized after Entity's members as Activity, Description, Format, Increment, Name, Number,
    ''' Seed. Increment is an Integer, while Number and Seed are Long.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="Numerator", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Numerator
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormatField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IncrementField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeedField As Long
        
        '''<summary>
        '''Gets or sets the Activity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Activity is compared by identity. Each Numerator may point to a shared Activity
                ' object.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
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
        
        '''<summary>
        '''Gets or sets the Format value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Format() As String
            Get
                Return Me.FormatField
            End Get
            Set
                ' Format is stored as given, with no validation. Only a different string instance
                ' triggers the notification.
                If (Object.ReferenceEquals(Me.FormatField, value) <> true) Then
                    Me.FormatField = value
                    Me.RaisePropertyChanged("Format")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Increment value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Increment() As Integer
            Get
                Return Me.IncrementField
            End Get
            Set
                ' Increment is compared by value. Setting 1 over 1 is skipped, and setting 2 over
                ' 1 notifies.
                If (Me.IncrementField.Equals(value) <> true) Then
                    Me.IncrementField = value
                    Me.RaisePropertyChanged("Increment")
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
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Number value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                Return Me.NumberField
            End Get
            Set
                ' Number is a Long compared by value, so the setter reacts only to a real change
                ' in the number.
                If (Me.NumberField.Equals(value) <> true) Then
                    Me.NumberField = value
                    Me.RaisePropertyChanged("Number")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Seed value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seed() As Long
            Get
                Return Me.SeedField
            End Get
            Set
                ' Seed is compared by value. During deserialization a non-zero Seed runs this
                ' setter and notifies once.
                If (Me.SeedField.Equals(value) <> true) Then
                    Me.SeedField = value
                    Me.RaisePropertyChanged("Seed")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The code image settings come in two parallel groups of five members each: ECCLevel, Height,
    ''' Rotate, Scale and Type. Setting a member in one group never touches the other group. In the
    ''' alphabetical wire order, CodeImage2 members precede CodeImage members, because the character
    ''' '2' sorts before 'E'.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="TicketLayout", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TicketLayout
        Inherits Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' The CodeImage2 fields mirror the CodeImage fields one for one. Each starts at its type's
        ''' default: 0, False, or the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2ECCLevelField As SimpleTypesCodeImageECCLevels
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2HeightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2RotateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2ScaleField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2TypeField As SimpleTypesCodeImageTypes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageECCLevelField As SimpleTypesCodeImageECCLevels
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageHeightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageRotateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageScaleField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageTypeField As SimpleTypesCodeImageTypes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' FileContentField holds a whole file's bytes. DataContractSerializer writes a Byte array
        ''' as base64 text, so the message grows by about a third over the raw size.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FileContentField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' ThumbnailField is a second, separate byte array. It is serialized the same way and
        ''' travels in the same message as FileContent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThumbnailField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThumbnailNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLayoutTypeField As SimpleTypesTicketLayoutType
        
        '''<summary>
        '''Gets or sets the Activity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                ' Activity is returned by reference, so edits to it through this getter bypass the
                ' notification.
                Return Me.ActivityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImage2ECCLevel value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2ECCLevel() As SimpleTypesCodeImageECCLevels
            Get
                Return Me.CodeImage2ECCLevelField
            End Get
            Set
                ' The ECC level is an enum compared with Equals. Only a different member value
                ' triggers RaisePropertyChanged.
                If (Me.CodeImage2ECCLevelField.Equals(value) <> true) Then
                    Me.CodeImage2ECCLevelField = value
                    Me.RaisePropertyChanged("CodeImage2ECCLevel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImage2Height value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Height() As Integer
            Get
                Return Me.CodeImage2HeightField
            End Get
            Set
                ' Height is an Integer compared by value. The setter accepts any Integer,
                ' including zero or negative values.
                If (Me.CodeImage2HeightField.Equals(value) <> true) Then
                    Me.CodeImage2HeightField = value
                    Me.RaisePropertyChanged("CodeImage2Height")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImage2Rotate value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Rotate() As Boolean
            Get
                Return Me.CodeImage2RotateField
            End Get
            Set
                ' Rotate is a Boolean compared by value and defaults to False.
                If (Me.CodeImage2RotateField.Equals(value) <> true) Then
                    Me.CodeImage2RotateField = value
                    Me.RaisePropertyChanged("CodeImage2Rotate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImage2Scale value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Scale() As Integer
            Get
                Return Me.CodeImage2ScaleField
            End Get
            Set
                ' Scale is an Integer compared by value. Setting 3 over 3 raises nothing.
                If (Me.CodeImage2ScaleField.Equals(value) <> true) Then
                    Me.CodeImage2ScaleField = value
                    Me.RaisePropertyChanged("CodeImage2Scale")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImage2Type value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Type() As SimpleTypesCodeImageTypes
            Get
                Return Me.CodeImage2TypeField
            End Get
            Set
                ' Type compares enum values. A message that omits CodeImage2Type leaves the enum's
                ' zero value.
                If (Me.CodeImage2TypeField.Equals(value) <> true) Then
                    Me.CodeImage2TypeField = value
                    Me.RaisePropertyChanged("CodeImage2Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImageECCLevel value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageECCLevel() As SimpleTypesCodeImageECCLevels
            Get
                Return Me.CodeImageECCLevelField
            End Get
            Set
                ' This is the first group's ECC level. Changing CodeImage2ECCLevel never affects
                ' it, nor the reverse.
                If (Me.CodeImageECCLevelField.Equals(value) <> true) Then
                    Me.CodeImageECCLevelField = value
                    Me.RaisePropertyChanged("CodeImageECCLevel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImageHeight value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageHeight() As Integer
            Get
                Return Me.CodeImageHeightField
            End Get
            Set
                ' CodeImageHeight is compared by value, independently of CodeImage2Height.
                If (Me.CodeImageHeightField.Equals(value) <> true) Then
                    Me.CodeImageHeightField = value
                    Me.RaisePropertyChanged("CodeImageHeight")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImageRotate value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageRotate() As Boolean
            Get
                Return Me.CodeImageRotateField
            End Get
            Set
                ' CodeImageRotate is a Boolean value comparison, separate from CodeImage2Rotate.
                If (Me.CodeImageRotateField.Equals(value) <> true) Then
                    Me.CodeImageRotateField = value
                    Me.RaisePropertyChanged("CodeImageRotate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImageScale value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageScale() As Integer
            Get
                Return Me.CodeImageScaleField
            End Get
            Set
                ' CodeImageScale is an Integer value comparison with no range check.
                If (Me.CodeImageScaleField.Equals(value) <> true) Then
                    Me.CodeImageScaleField = value
                    Me.RaisePropertyChanged("CodeImageScale")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the CodeImageType value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageType() As SimpleTypesCodeImageTypes
            Get
                Return Me.CodeImageTypeField
            End Get
            Set
                ' CodeImageType is an enum compared with Equals, independent of CodeImage2Type.
                If (Me.CodeImageTypeField.Equals(value) <> true) Then
                    Me.CodeImageTypeField = value
                    Me.RaisePropertyChanged("CodeImageType")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Description value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Description is compared by reference, so a new string with the same text
                ' notifies.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the FileContent value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FileContent() As Byte()
            Get
                ' The getter hands back the array itself. Writing into it changes the stored bytes
                ' directly, and no notification is raised because the setter never runs.
                Return Me.FileContentField
            End Get
            Set
                ' Arrays are compared by identity. A new array with identical bytes notifies,
                ' while the same array edited in place and assigned again is skipped.
                If (Object.ReferenceEquals(Me.FileContentField, value) <> true) Then
                    Me.FileContentField = value
                    Me.RaisePropertyChanged("FileContent")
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
                ' Name is compared by identity, like the other strings.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Thumbnail value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Thumbnail() As Byte()
            Get
                Return Me.ThumbnailField
            End Get
            Set
                ' Thumbnail follows the same array identity rule as FileContent. Replacing it with
                ' a copy notifies, and reassigning the same array does not.
                If (Object.ReferenceEquals(Me.ThumbnailField, value) <> true) Then
                    Me.ThumbnailField = value
                    Me.RaisePropertyChanged("Thumbnail")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the ThumbnailName value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ThumbnailName() As String
            Get
                Return Me.ThumbnailNameField
            End Get
            Set
                ' ThumbnailName is a separate string. Changing it does not touch the Thumbnail
                ' bytes, and changing the bytes does not touch the name.
                If (Object.ReferenceEquals(Me.ThumbnailNameField, value) <> true) Then
                    Me.ThumbnailNameField = value
                    Me.RaisePropertyChanged("ThumbnailName")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the TicketLayoutType value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLayoutType() As SimpleTypesTicketLayoutType
            Get
                Return Me.TicketLayoutTypeField
            End Get
            Set
                ' TicketLayoutType is an enum compared by value. It starts at that enum's zero
                ' value until set.
                If (Me.TicketLayoutTypeField.Equals(value) <> true) Then
                    Me.TicketLayoutTypeField = value
                    Me.RaisePropertyChanged("TicketLayoutType")
                End If
            End Set
        End Property
    End Class
End Namespace

Namespace svcTicketTypeRef
    
    ''' <summary>
    ''' Each instance owns one channel through ClientBase. Every method below passes its arguments
    ''' straight to that channel and returns the deserialized reply. Once a communication failure
    ''' faults the channel, later calls on the same instance fail, so a new client must be created.
    ''' The caller is responsible for closing or aborting the instance.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class TicketTypeClient
        Inherits System.ServiceModel.ClientBase(Of Taltelor.Validate.svcTicketTypeRef.ITicketType)
        Implements Taltelor.Validate.svcTicketTypeRef.ITicketType
        
        ''' <summary>
        ''' Uses the single endpoint in configuration whose contract matches this service contract.
        ''' Construction throws InvalidOperationException if no such endpoint exists or if more than
        ''' one does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the endpoint element by its name attribute, which is needed when the
        ''' configuration holds several endpoints for the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours come from the named endpoint, but the string replaces its
        ''' address. The string must be a valid absolute URI, or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, but an EndpointAddress object can also carry identity and
        ''' headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration. Binding and address are supplied entirely by the caller, so they
        ''' must agree, for example on the address scheme.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' MyBase.Channel creates the channel on first use and opens it automatically on the first
        ''' call. The call blocks until the reply arrives or the binding's send timeout expires, in
        ''' which case TimeoutException is raised.
        ''' </summary>
        Public Function GetTicketTypeByCalendar(ByVal intUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcTicketTypeRef.DirTicketType) Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.GetTicketTypeByCalendar
            Return MyBase.Channel.GetTicketTypeByCalendar(intUID)
        End Function
        
        ''' <summary>
        ''' Forwards the activity UID unchanged. Any list returned is newly deserialized, and no
        ''' state is kept in this client between calls.
        ''' </summary>
        Public Function GetTicketTypeByActivity(ByVal intActivityUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcTicketTypeRef.DirTicketType) Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.GetTicketTypeByActivity
            Return MyBase.Channel.GetTicketTypeByActivity(intActivityUID)
        End Function
        
        ''' <summary>
        ''' The argument is a credential model UID, not an activity or calendar UID. The method
        ''' returns full TicketType objects rather than the DirTicketType entries returned above.
        ''' </summary>
        Public Function GetTicketTypes(ByVal intCredentialModelUID As Long) As System.Collections.Generic.List(Of Taltelor.Validate.svcTicketTypeRef.TicketType) Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.GetTicketTypes
            Return MyBase.Channel.GetTicketTypes(intCredentialModelUID)
        End Function
        
        ''' <summary>
        ''' Returns a single TicketType deserialized from the reply, separate from any object the
        ''' caller already holds.
        ''' </summary>
        Public Function GetTicketTypeByUID(ByVal intUID As Long) As Taltelor.Validate.svcTicketTypeRef.TicketType Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.GetTicketTypeByUID
            Return MyBase.Channel.GetTicketTypeByUID(intUID)
        End Function
        
        ''' <summary>
        ''' The TicketType passed in is serialized and sent. The returned object is a new instance,
        ''' so values the service assigns appear only in the return value, not in the argument.
        ''' </summary>
        Public Function Save(ByVal oTicketType As Taltelor.Validate.svcTicketTypeRef.TicketType) As Taltelor.Validate.svcTicketTypeRef.TicketType Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.Save
            Return MyBase.Channel.Save(oTicketType)
        End Function
        
        ''' <summary>
        ''' Delete also sends the whole object and returns a TicketType. Like Save, it leaves the
        ''' argument untouched and gives back a separate instance.
        ''' </summary>
        Public Function Delete(ByVal oTicketType As Taltelor.Validate.svcTicketTypeRef.TicketType) As Taltelor.Validate.svcTicketTypeRef.TicketType Implements Taltelor.Validate.svcTicketTypeRef.ITicketType.Delete
            Return MyBase.Channel.Delete(oTicketType)
        End Function
    End Class
End Namespace
