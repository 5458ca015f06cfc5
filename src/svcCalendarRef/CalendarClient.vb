' Declares the data contracts that the calendar service reference exchanges for halls, hall types,
' seating maps and their sectors, and credential models, types and coders, plus CalendarClient,
' the proxy that sends calendar requests over WCF. Each contract class keeps its data in private
' backing fields, and the DataContractSerializer reads and writes them through DataMember
' properties. Each setter stores a new value and raises PropertyChanged only when that value
' differs from the stored one. Every contract class except SeatingMapSector inherits Entity and
' notifies through the RaisePropertyChanged it gets from there; SeatingMapSector supplies its own
' notification and extension-data members. CalendarClient passes every operation to the channel
' that ClientBase builds from the endpoint chosen by its constructor.
Option Strict On
Option Explicit On


Namespace svcCalendarRef
    
    ''' <summary>
    ''' Hall carries a hall's address parts, description, map link, name, HallType and web site. The
    ''' DataContract name and namespace, not the .NET class name, decide which XML element this
    ''' class matches, so renaming the class is harmless but changing those two values stops it
    ''' matching what the service sends. DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Hall", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Hall
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
        ''' <summary>
        ''' OptionalField lets deserialization through the Serializable path succeed when a stream
        ''' lacks this field, leaving it Nothing. Every other backing field in these classes carries
        ''' it for the same reason, except the extension data field, which is excluded altogether.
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
        ''' As an enum this field is a value type, so it holds the enum's default value rather than
        ''' Nothing when no state was ever set or received. A Hall therefore can't tell an unset
        ''' state from a state that equals that default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapLinkField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Holds a reference to a whole HallType contract object rather than a key, so a serialized
        ''' Hall carries the type's own description and type name with it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As HallType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WebSiteField As String
        
        '''<summary>
        '''Gets or sets the AddCity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddCity() As String
            Get
                Return Me.AddCityField
            End Get
            Set
                ' ReferenceEquals compares object identity, not text. Assigning the very same
                ' string instance does nothing, but an equal string held in a different instance
                ' counts as a change: it is stored and PropertyChanged is raised. For example,
                ' setting AddCity to a string built at run time that reads the same as the current
                ' value fires the event once.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    Me.AddCityField = value
                    ' The event is raised after the field is updated, so a handler that reads
                    ' AddCity sees the new value. The name passed has to match the property name
                    ' exactly, or listeners keyed on the property name won't react.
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
                ' Enums are value types, so Equals compares values here instead of identities.
                ' Setting the same state twice raises AddState only the first time.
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
                If (Object.ReferenceEquals(Me.AddStreetField, value) <> true) Then
                    Me.AddStreetField = value
                    Me.RaisePropertyChanged("AddStreet")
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
        '''Gets or sets the MapLink value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MapLink() As String
            Get
                Return Me.MapLinkField
            End Get
            Set
                ' No format check is made on the text; any string, including Nothing, is stored as
                ' given.
                If (Object.ReferenceEquals(Me.MapLinkField, value) <> true) Then
                    Me.MapLinkField = value
                    Me.RaisePropertyChanged("MapLink")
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
        Public Property Type() As HallType
            Get
                ' Returns the shared HallType instance itself. Changing that object's fields
                ' raises PropertyChanged on the HallType, not on this Hall.
                Return Me.TypeField
            End Get
            Set
                ' Only replacing the whole HallType object is detected here. Because the check is
                ' on identity, assigning a different instance with identical content still stores
                ' it and raises Type.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the WebSite value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WebSite() As String
            Get
                ' WebSite is the last DataMember. No Order is set, so the serializer writes the
                ' members in alphabetical order after the base class's members, which matches the
                ' field order in this class.
                Return Me.WebSiteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.WebSiteField, value) <> true) Then
                    Me.WebSiteField = value
                    Me.RaisePropertyChanged("WebSite")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' HallType describes a category of hall by type name and description. Hall.Type references
    ''' instances of it, and like the other contract classes it inherits Entity.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="HallType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class HallType
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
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
                ' Setting TypeName to Nothing when it is already Nothing does nothing, because
                ' ReferenceEquals(Nothing, Nothing) is True.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SeatingMap ties a named map to an Activity and a Hall and lists its SeatingMapSector
    ''' entries. Each entry holds a SeatingMap reference of its own, so a graph built from service
    ''' data can reach the same map from both directions.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SeatingMap", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class SeatingMap
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallField As Hall
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Stays Nothing until a list is assigned or deserialized. Code that adds sectors has to
        ''' create the list first, or the call fails with a NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SectorsField As System.Collections.Generic.List(Of SeatingMapSector)
        
        '''<summary>
        '''Gets or sets the Activity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Nothing in these classes keeps a map's Activity equal to the Activity of its
                ' sectors or credential models. Each object holds its own reference.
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
        '''Gets or sets the Hall value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hall() As Hall
            Get
                Return Me.HallField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HallField, value) <> true) Then
                    Me.HallField = value
                    Me.RaisePropertyChanged("Hall")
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
        '''Gets or sets the Sectors value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sectors() As System.Collections.Generic.List(Of SeatingMapSector)
            Get
                ' Returns the live list, so adding or removing sectors through it changes this map
                ' directly.
                Return Me.SectorsField
            End Get
            Set
                ' Only assigning a different list object raises Sectors. Add, Remove or Clear on
                ' the existing list raise nothing, because a List(Of T) doesn't report its own
                ' changes.
                If (Object.ReferenceEquals(Me.SectorsField, value) <> true) Then
                    Me.SectorsField = value
                    Me.RaisePropertyChanged("Sectors")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CredentialModel describes a credential model belonging to an Activity: the CredentialCoder
    ''' it uses, its CredentialModelType and the UseSector flag. SeatingMapSector links a model to
    ''' one sector of one map.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModel", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialModel
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoderField As CredentialCoder
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As CredentialModelType
        
        ''' <summary>
        ''' A Boolean defaults to False, so a model received without this member reads as UseSector
        ''' = False.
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
                ' CredentialModelType is a class, so identity decides. A freshly deserialized type
                ' whose content equals the current one still counts as a change and raises Type.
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
                ' Booleans are compared by value, so setting True twice raises UseSector only
                ' once.
                If (Me.UseSectorField.Equals(value) <> true) Then
                    Me.UseSectorField = value
                    Me.RaisePropertyChanged("UseSector")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CredentialCoder holds a Client, a name and description, a Long Number and NumberSeed, an
    ''' Integer NumberIncrement, and Prefix and Sufix strings. The class performs no arithmetic or
    ''' formatting with these values; it only stores them and reports changes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialCoder", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialCoder
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Number and NumberSeed are Long while NumberIncrement is Integer. Any sum of the
        ''' increment with either of them widens implicitly to Long, which Option Strict allows, so
        ''' the result is computed in Long range.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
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
                Return Me.ClientField
            End Get
            Set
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
        '''Gets or sets the Number value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                Return Me.NumberField
            End Get
            Set
                ' Long values are compared by value, so assigning the number already stored leaves
                ' the field untouched and raises nothing.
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
                ' Any Integer is accepted, zero and negatives included; no range check is made
                ' here.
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
                If (Object.ReferenceEquals(Me.SufixField, value) <> true) Then
                    Me.SufixField = value
                    Me.RaisePropertyChanged("Sufix")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CredentialModelType has the same two-field shape as HallType, a type name and a description,
    ''' but it is a separate contract. CredentialModel.Type references it, and a HallType can't be
    ''' assigned where this type is expected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModelType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialModelType
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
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
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sector names a sector that belongs to an Activity and a Hall. SeatingMapSector pairs a
    ''' Sector with a SeatingMap and a CredentialModel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Sector", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Sector
        Inherits Global.Taltelor.Validate.svcCalendarRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallField As Hall
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        '''<summary>
        '''Gets or sets the Activity value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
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
        '''Gets or sets the Hall value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hall() As Hall
            Get
                Return Me.HallField
            End Get
            Set
                ' Sector and SeatingMap each hold their own Hall reference, and these classes
                ' never check the two against each other.
                If (Object.ReferenceEquals(Me.HallField, value) <> true) Then
                    Me.HallField = value
                    Me.RaisePropertyChanged("Hall")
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
    End Class
    
    ''' <summary>
    ''' SeatingMapSector is the link record that joins a SeatingMap, a Sector and a CredentialModel.
    ''' Unlike the other contract classes it inherits Object rather than Entity, so it declares
    ''' ExtensionData, PropertyChanged and RaisePropertyChanged itself.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SeatingMapSector", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class SeatingMapSector
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of the binary Serializable path. The
        ''' DataContractSerializer fills it through ExtensionData with any XML members this class
        ''' doesn't declare, and writes them back on the next send so that data isn't lost on a
        ''' round trip.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelField As CredentialModel
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeatingMapField As SeatingMap
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SectorField As Sector
        
        ''' <summary>
        ''' Browsable(False) hides the property from designer property grids, since it carries
        ''' serializer data rather than user-facing values.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data properties there is no equality check and no notification, so
                ' replacing the extension data never raises PropertyChanged.
                Me.extensionDataField = value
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
                ' Assigning Nothing clears the link, and it raises the event whenever a model was
                ' set before.
                If (Object.ReferenceEquals(Me.CredentialModelField, value) <> true) Then
                    Me.CredentialModelField = value
                    Me.RaisePropertyChanged("CredentialModel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the SeatingMap value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SeatingMap() As SeatingMap
            Get
                Return Me.SeatingMapField
            End Get
            Set
                ' Setting this doesn't add the entry to SeatingMap.Sectors. The two sides of the
                ' link are stored separately and agree only if callers update both.
                If (Object.ReferenceEquals(Me.SeatingMapField, value) <> true) Then
                    Me.SeatingMapField = value
                    Me.RaisePropertyChanged("SeatingMap")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the Sector value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sector() As Sector
            Get
                Return Me.SectorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SectorField, value) <> true) Then
                    Me.SectorField = value
                    Me.RaisePropertyChanged("Sector")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared here because this class doesn't derive from Entity; it is what satisfies
        ''' INotifyPropertyChanged.PropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications too. In VB, RaiseEvent does
        ''' nothing when no handler is attached, which is why the setters can call this without
        ''' checking for listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' CalendarClient is the WCF proxy for ICalendar: each method passes its arguments to the
    ''' ClientBase channel and returns the service's deserialized reply. The caller owns the proxy
    ''' and should close it after use, or abort it if it has faulted. A faulted proxy can't carry
    ''' further calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CalendarClient
        Inherits System.ServiceModel.ClientBase(Of Global.Taltelor.Validate.svcCalendarRef.ICalendar)
        Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar
        
        ''' <summary>
        ''' Uses the single endpoint configured for ICalendar in the application configuration.
        ''' ClientBase reports an error when there is no such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Chooses a configured endpoint by its name, for configurations that declare several
        ''' ICalendar endpoints.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviors but sends to the address given as a URI
        ''' string instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the proxy from the binding and address given in code and reads no endpoint
        ''' configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The call is synchronous: it blocks until the service replies or the binding's send
        ''' timeout runs out. Service faults and communication errors surface as exceptions from
        ''' this call. The reply is a list of DirCalendar, a different element type from the
        ''' Calendar list that GetCalendars returns.
        ''' </summary>
        Public Function GetCalendarByActivity(ByVal intUID As Long) As System.Collections.Generic.List(Of Global.Taltelor.Validate.svcCalendarRef.DirCalendar) Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar.GetCalendarByActivity
            ' Channel is created on first use, and the proxy opens implicitly if Open hasn't been
            ' called, so the first call also pays the connection cost.
            Return MyBase.Channel.GetCalendarByActivity(intUID)
        End Function
        
        ''' <summary>
        ''' The list is rebuilt from the reply on every call, and it comes back as Nothing if the
        ''' service sends no list. Callers need to handle both Nothing and an empty list.
        ''' </summary>
        Public Function GetCalendars(ByVal intActivityUID As Long) As System.Collections.Generic.List(Of Global.Taltelor.Validate.svcCalendarRef.Calendar) Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar.GetCalendars
            Return MyBase.Channel.GetCalendars(intActivityUID)
        End Function
        
        Public Function GetCalendarByUID(ByVal intUID As Long) As Global.Taltelor.Validate.svcCalendarRef.Calendar Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar.GetCalendarByUID
            Return MyBase.Channel.GetCalendarByUID(intUID)
        End Function
        
        ''' <summary>
        ''' oCalendar is serialized into the request, so the service never updates the caller's
        ''' object. The returned Calendar is a new instance built from the reply, and it is the one
        ''' that shows what the service saved.
        ''' </summary>
        Public Function Save(ByVal oCalendar As Global.Taltelor.Validate.svcCalendarRef.Calendar) As Global.Taltelor.Validate.svcCalendarRef.Calendar Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar.Save
            Return MyBase.Channel.Save(oCalendar)
        End Function
        
        ''' <summary>
        ''' Works the same way as Save: the argument goes out by value, and the reply is a separate,
        ''' newly deserialized Calendar.
        ''' </summary>
        Public Function Delete(ByVal oCalendar As Global.Taltelor.Validate.svcCalendarRef.Calendar) As Global.Taltelor.Validate.svcCalendarRef.Calendar Implements Global.Taltelor.Validate.svcCalendarRef.ICalendar.Delete
            Return MyBase.Channel.Delete(oCalendar)
        End Function
    End Class
End Namespace
