' Defines the Client data contract that the client service reference exchanges: a client record
' with address parts, names, contact and identification strings, and an IsCorporate flag. Its data
' sits in private backing fields, which the DataContractSerializer reads and writes through
' DataMember properties. Each setter raises PropertyChanged through the RaisePropertyChanged
' inherited from Entity, and only when the new value differs from the stored one.
Option Strict On
Option Explicit On


Namespace svcClientRef
    
    ''' <summary>
    ''' The DataContract name and namespace decide which XML this class matches. A class with the
    ''' same contract name generated under another service reference maps to the same XML but is a
    ''' distinct .NET type, so instances have to be copied field by field rather than assigned
    ''' between the two.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Client", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Client
        Inherits Global.Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' OptionalField lets deserialization through the Serializable path succeed when a stream
        ''' lacks this field, leaving it Nothing. Every other backing field here carries it for the
        ''' same reason.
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
        ''' As an enum this field holds the enum's default value, not Nothing, when no state was set
        ''' or received, so an unset state can't be told apart from that default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStateField As EnumTypesStates
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BusinessTypeField As String
        
        ''' <summary>
        ''' Kept as a string exactly as given; the class checks neither its length nor its
        ''' characters.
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
        ''' A Boolean defaults to False, so a record received without this member reads as
        ''' IsCorporate = False.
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
                ' ReferenceEquals compares identity, not text. An equal string held in a different
                ' instance still counts as a change, is stored and raises PropertyChanged, while
                ' assigning the same instance or Nothing over Nothing does nothing.
                If (Object.ReferenceEquals(Me.AddCityField, value) <> true) Then
                    Me.AddCityField = value
                    ' The event is raised after the field changes, so handlers see the new value.
                    ' The name passed has to match the property name exactly, or listeners keyed
                    ' on the property name won't react.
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
                ' Enum values are compared by value with Equals, so re-assigning the current state
                ' raises AddState only once.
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
        '''Gets or sets the BusinessType value.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BusinessType() As String
            Get
                Return Me.BusinessTypeField
            End Get
            Set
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
                ' The setter doesn't normalize the text, so a number written with or without
                ' punctuation is stored exactly as given and counts as a change whenever the
                ' string instance differs.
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
                ' Booleans are compared by value, so setting IsCorporate to its current value
                ' raises nothing.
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
                ' Site is the last DataMember. No Order is set, so the serializer writes the
                ' members in ordinal alphabetical order after the base class's members. That is
                ' why CNPJ comes before Contact, which matches the field order in this class.
                If (Object.ReferenceEquals(Me.SiteField, value) <> true) Then
                    Me.SiteField = value
                    Me.RaisePropertyChanged("Site")
                End If
            End Set
        End Property
    End Class
End Namespace
