' Defines the data contract classes for halls, seating, credentials, ticket sales and numbering,
' all serialized under one shared contract namespace. Each class inherits Entity and exposes
' private backing fields through DataMember properties. Every setter stores the value and calls
' the inherited RaisePropertyChanged with the property's name, but only when the new value
' differs. What counts as different depends on the field's type: reference-typed fields use
' Object.ReferenceEquals and value-typed ones use Equals. The classes refer to each other by
' reference, for example TicketSale holds TicketSalePayment objects that point back to a
' TicketSale. None of them computes, derives or cross-checks values between fields.
Option Strict On
Option Explicit On


Namespace svcTicketRef
    
    ''' <summary>
    ''' Carries a hall type's name and description. DataContractAttribute fixes the wire name and
    ''' namespace, so renaming this VB class changes nothing on the wire. Editing either string
    ''' makes the class stop matching payloads that use the current ones. DebuggerStepThrough makes
    ''' Step Into pass over these accessors, so inspect values where the property is used.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="HallType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class HallType
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' OptionalField applies to classic runtime serialization, which SerializableAttribute
        ''' enables: a stream lacking this field still deserializes, and the field stays Nothing.
        ''' That path writes fields directly and skips the setters, so it raises no notifications.
        ''' Data contract serialization reaches the field only through the Description property's
        ''' setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Stays Nothing until TypeName is set or a payload supplies it; no default name is
        ''' assigned anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        '''<summary>
        '''Descrição do tipo de sala de evento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                ' Returns the stored string exactly as received, with no trimming, defaulting or
                ' validation.
                Return Me.DescriptionField
            End Get
            Set
                ' Strings are compared by reference, not by content. Suppose the field holds one
                ' "Hall A" instance and a separate instance with the same text is assigned.
                ' ReferenceEquals is then False, so the new reference is stored and a notification
                ' is raised. Assigning Nothing when the field is already Nothing compares True and
                ' does nothing.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    ' The literal must match the property name exactly. If the property is renamed
                    ' without updating this string, RaisePropertyChanged receives a name that no
                    ' longer matches any property.
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Nome do tipo de sala de eventos
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                ' DataMember sets neither Name nor Order. The element is therefore named TypeName
                ' and, under data contract ordering, is written after inherited Entity members and
                ' alphabetically after Description.
                Return Me.TypeNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    ' The field is assigned before the notification so that any code reacting to
                    ' it reads the new value through the getter.
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Ties a named, described seating map to an Activity and a Hall and holds its sectors as a
    ''' list of SeatingMapSector. Each related object is kept by reference as assigned; the map
    ''' neither copies nor validates them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SeatingMap", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class SeatingMap
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Assigning the same Activity instance again raises nothing, while assigning a separate
        ''' instance, even one with identical contents, counts as a change.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Nothing here checks that this Hall belongs with the Activity above; whatever pairing the
        ''' caller or payload supplies is kept.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallField As Hall
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Starts as Nothing, not an empty list, and stays Nothing when a payload omits it. Code
        ''' that adds sectors must assign a list first, otherwise calling Add fails with a
        ''' NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SectorsField As System.Collections.Generic.List(Of SeatingMapSector)
        
        '''<summary>
        '''Evento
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
        '''Descrição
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
        '''Sala de evento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hall() As Hall
            Get
                Return Me.HallField
            End Get
            Set
                ' Same reference test as the other object-valued properties; only a different Hall
                ' instance triggers the Hall notification.
                If (Object.ReferenceEquals(Me.HallField, value) <> true) Then
                    Me.HallField = value
                    Me.RaisePropertyChanged("Hall")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Nome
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
        '''Setores
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sectors() As System.Collections.Generic.List(Of SeatingMapSector)
            Get
                ' Returns the live list itself, so adding or removing elements through it changes
                ' this map's sectors directly.
                Return Me.SectorsField
            End Get
            Set
                ' Only assigning a different list object counts as a change. Mutating the existing
                ' list through the getter never passes through this setter, so an Add or Remove
                ' raises no Sectors notification.
                If (Object.ReferenceEquals(Me.SectorsField, value) <> true) Then
                    Me.SectorsField = value
                    Me.RaisePropertyChanged("Sectors")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes a credential model: its Activity, the CredentialCoder it uses, its
    ''' CredentialModelType, a name, a description and a UseSector flag. Of its six properties, only
    ''' UseSector is a value type compared with Equals; the other five use reference comparison.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModel", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialModel
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' If the same CredentialCoder instance is also assigned to a TicketType, both point at one
        ''' object, and a change to its properties is seen through either.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CoderField As CredentialCoder
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Holds a CredentialModelType object rather than a System.Type, which is why the Type
        ''' setter compares by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As CredentialModelType
        
        ''' <summary>
        ''' Defaults to False, and stays False when a payload omits it, because an absent member
        ''' never reaches the setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseSectorField As Boolean
        
        '''<summary>
        '''Evento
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
        '''Codificador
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
        '''Descrição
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
        '''Nome do modelo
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
        '''Tipo de modelo
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As CredentialModelType
            Get
                Return Me.TypeField
            End Get
            Set
                ' A change here means a different CredentialModelType instance. Editing TypeName
                ' on the current instance does not pass through this setter and raises no Type
                ' notification on this model.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Usa o setor
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseSector() As Boolean
            Get
                Return Me.UseSectorField
            End Get
            Set
                ' Booleans compare by value: assigning True over True raises nothing, while
                ' assigning False over True stores the value and notifies once.
                If (Me.UseSectorField.Equals(value) <> true) Then
                    Me.UseSectorField = value
                    Me.RaisePropertyChanged("UseSector")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds numbering settings for credentials: a Client, a current Number, a NumberSeed, a
    ''' NumberIncrement and Prefix and Sufix text. It performs no numbering itself; nothing here
    ''' advances Number by NumberIncrement or joins the parts into a code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialCoder", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialCoder
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Number is a Long while NumberIncrement is an Integer, so VB widens an expression adding
        ''' the two to Long. The sum then has Long's range rather than Integer's.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
        ''' <summary>
        ''' Stays 0 when a payload omits it, and adding 0 to Number yields the same Number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberIncrementField As Integer
        
        ''' <summary>
        ''' Kept separate from NumberField; setting NumberSeed never resets Number, because each
        ''' setter writes only its own field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberSeedField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrefixField As String
        
        ''' <summary>
        ''' The element name on the wire is Sufix, taken from the property name. Renaming the
        ''' property changes the element name and breaks matching with payloads that use Sufix.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SufixField As String
        
        '''<summary>
        '''Cliente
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
        '''Descrição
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
        '''Nome do codificado de credenciais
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
        '''Número
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                Return Me.NumberField
            End Get
            Set
                ' Long values compare by value. Setting Number to 1000 when it already holds 1000
                ' raises nothing, while setting 1001 stores it and notifies once.
                If (Me.NumberField.Equals(value) <> true) Then
                    Me.NumberField = value
                    Me.RaisePropertyChanged("Number")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Incremento numúmerico
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumberIncrement() As Integer
            Get
                Return Me.NumberIncrementField
            End Get
            Set
                ' Same value comparison as Number, applied to the Integer increment.
                If (Me.NumberIncrementField.Equals(value) <> true) Then
                    Me.NumberIncrementField = value
                    Me.RaisePropertyChanged("NumberIncrement")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Inicializador numérico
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
        '''Prefixo
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Prefix() As String
            Get
                Return Me.PrefixField
            End Get
            Set
                ' Reference comparison, as with the other strings: an equal-text but distinct
                ' Prefix instance still counts as a change and notifies.
                If (Object.ReferenceEquals(Me.PrefixField, value) <> true) Then
                    Me.PrefixField = value
                    Me.RaisePropertyChanged("Prefix")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Sufixo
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
    ''' Has the same shape as HallType, a TypeName and a Description, but under its own contract
    ''' name. The data contract serializer therefore treats the two as different types even though
    ''' their members match.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CredentialModelType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CredentialModelType
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        '''<summary>
        '''Descrição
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
        '''Nome de tipo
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
    ''' Names a sector and ties it to an Activity and a Hall. It has the same properties as
    ''' SeatingMap minus the Sectors list, and holds no link to SeatingMap or SeatingMapSector.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Sector", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Sector
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallField As Hall
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        '''<summary>
        '''Evento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Only a different Activity instance is a change; the sector's Hall is not updated
                ' or checked against it.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Descrição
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
        '''Sala de realização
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
        '''Nome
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
    ''' Represents a single credential: its Code, the CredentialModel it follows, a Lot number, Sit
    ''' and a Status. Code is stored as given and is not derived here from the model's coder, prefix
    ''' or numbering fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credential", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()> _
    Public Class Credential
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Stays Nothing until set or supplied by a payload; nothing here checks that codes are
        ''' unique across credentials.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelField As CredentialModel
        
        ''' <summary>
        ''' An Integer that defaults to 0 when the payload omits it, so a missing lot cannot be told
        ''' apart from lot 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotField As Integer
        
        ''' <summary>
        ''' Stored as a plain string, independent of Status; updating one setter never touches the
        ''' other field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SitField As String
        
        ''' <summary>
        ''' Compared with Equals in its setter, like the numeric fields, rather than by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesCredentialStatus
        
        '''<summary>
        '''Código da credencial
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Code() As String
            Get
                Return Me.CodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CodeField, value) <> true) Then
                    Me.CodeField = value
                    Me.RaisePropertyChanged("Code")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Modelo de credencial
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModel() As CredentialModel
            Get
                Return Me.CredentialModelField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredentialModelField, value) <> true) Then
                    Me.CredentialModelField = value
                    Me.RaisePropertyChanged("CredentialModel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Lote
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Lot() As Integer
            Get
                ' Returns the stored Integer, 0 until a value is set or received.
                Return Me.LotField
            End Get
            Set
                If (Me.LotField.Equals(value) <> true) Then
                    Me.LotField = value
                    Me.RaisePropertyChanged("Lot")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Sit.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sit() As String
            Get
                Return Me.SitField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SitField, value) <> true) Then
                    Me.SitField = value
                    Me.RaisePropertyChanged("Sit")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Situação
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesCredentialStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Equals compares the stored status with the incoming one, so setting the same
                ' status again raises no Status notification.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Represents a sale: the Activity and CashRegister it belongs to, the Seller, a Status, its
    ''' TicketSaleItems and Payments lists, and a total Value. Value is stored as given; this class
    ''' neither sums items or payments into it nor ties Status to the amount paid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketSale", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class TicketSale
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As CashRegister
        
        ''' <summary>
        ''' Starts as Nothing. Each TicketSalePayment can point back to a sale through its own
        ''' TicketSale property. Adding a payment here does not set that back-reference, and setting
        ''' the back-reference does not add the payment here, so the caller must set both sides.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaymentsField As System.Collections.Generic.List(Of TicketSalePayment)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesTicketSaleStatus
        
        ''' <summary>
        ''' Also starts as Nothing rather than an empty list; assign a list before adding items.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleItemsField As System.Collections.Generic.List(Of TicketSaleItem)
        
        ''' <summary>
        ''' A Decimal that defaults to 0 when a payload omits it; assigning 0 to a fresh sale raises
        ''' no notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        '''<summary>
        '''Evento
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
        '''Caixa
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As CashRegister
            Get
                Return Me.CashRegisterField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    Me.CashRegisterField = value
                    Me.RaisePropertyChanged("CashRegister")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Pagamentos
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Payments() As System.Collections.Generic.List(Of TicketSalePayment)
            Get
                ' Returns the live list, so payments added through it are not announced by any
                ' Payments notification.
                Return Me.PaymentsField
            End Get
            Set
                ' Replacing the list with a new instance that has the same payments still counts
                ' as a change, because only references are compared.
                If (Object.ReferenceEquals(Me.PaymentsField, value) <> true) Then
                    Me.PaymentsField = value
                    Me.RaisePropertyChanged("Payments")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Vendedor
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Situação
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesTicketSaleStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Same Equals-based test as Credential.Status; only a different status value
                ' stores and notifies.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Ítens de venda
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSaleItems() As System.Collections.Generic.List(Of TicketSaleItem)
            Get
                Return Me.TicketSaleItemsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TicketSaleItemsField, value) <> true) Then
                    Me.TicketSaleItemsField = value
                    Me.RaisePropertyChanged("TicketSaleItems")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Valor
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 10.5 stored,
                ' assigning 10.50 compares equal, so nothing is stored or raised, and the getter
                ' keeps returning 10.5 with one decimal place.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Records one payment toward a TicketSale: the number of Installments, the PaymentType, the
    ''' amount paid as Value, and a reference back to the sale.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketSalePayment", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class TicketSalePayment
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' An Integer stored as given with no range check; this class never divides Value by it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InstallmentsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaymentTypeField As PaymentType
        
        ''' <summary>
        ''' The back-reference to the owning sale. It is independent of TicketSale.Payments, so the
        ''' two can disagree unless both are set together.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleField As TicketSale
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        '''<summary>
        '''Parcelas
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Installments() As Integer
            Get
                Return Me.InstallmentsField
            End Get
            Set
                If (Me.InstallmentsField.Equals(value) <> true) Then
                    Me.InstallmentsField = value
                    Me.RaisePropertyChanged("Installments")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Tipo de pagamento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaymentType() As PaymentType
            Get
                Return Me.PaymentTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaymentTypeField, value) <> true) Then
                    Me.PaymentTypeField = value
                    Me.RaisePropertyChanged("PaymentType")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Venda
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSale() As TicketSale
            Get
                Return Me.TicketSaleField
            End Get
            Set
                ' Pointing the payment at a different TicketSale instance counts as a change, even
                ' if that instance has the same contents as the current one.
                If (Object.ReferenceEquals(Me.TicketSaleField, value) <> true) Then
                    Me.TicketSaleField = value
                    Me.RaisePropertyChanged("TicketSale")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Valor pago
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Same Decimal comparison as TicketSale.Value: 50 and 50.00 compare equal, so the
                ' second assignment is ignored and the first value's scale is kept.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Defines a ticket type: a Name and a Value, plus the CredentialCoder, CredentialModel,
    ''' Numerator and TicketLayout used with it. The coder and the model are set independently, so
    ''' nothing here checks that CredentialModel.Coder is the same object as CredentialCoder.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class TicketType
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCoderField As CredentialCoder
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelField As CredentialModel
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Held by reference like the other related objects; this class reads neither Number nor
        ''' Format from it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeratorField As Numerator
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLayoutField As TicketLayout
        
        ''' <summary>
        ''' The ticket type's price is stored here and is not copied into any TicketSale; a sale's
        ''' Value is set separately.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        '''<summary>
        '''Codificador
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCoder() As CredentialCoder
            Get
                Return Me.CredentialCoderField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredentialCoderField, value) <> true) Then
                    Me.CredentialCoderField = value
                    Me.RaisePropertyChanged("CredentialCoder")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Modelo de Credencial
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModel() As CredentialModel
            Get
                Return Me.CredentialModelField
            End Get
            Set
                ' A different CredentialModel instance triggers the notification; the model's own
                ' properties are left untouched.
                If (Object.ReferenceEquals(Me.CredentialModelField, value) <> true) Then
                    Me.CredentialModelField = value
                    Me.RaisePropertyChanged("CredentialModel")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Name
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
        '''Numerador
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numerator() As Numerator
            Get
                Return Me.NumeratorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeratorField, value) <> true) Then
                    Me.NumeratorField = value
                    Me.RaisePropertyChanged("Numerator")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Leiaute de ingresso
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLayout() As TicketLayout
            Get
                Return Me.TicketLayoutField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TicketLayoutField, value) <> true) Then
                    Me.TicketLayoutField = value
                    Me.RaisePropertyChanged("TicketLayout")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Valor
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds numbering settings tied to an Activity: a Format string, a current Number, a Seed and
    ''' an Increment. Like CredentialCoder, it only stores these values; applying Format to Number
    ''' or advancing Number by Increment does not happen in this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Numerator", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Numerator
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Stored as a string as given; its contents are neither parsed nor validated here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormatField As String
        
        ''' <summary>
        ''' An Integer alongside the Long Number and Seed, so an expression adding it to Number is
        ''' evaluated as Long.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IncrementField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Defaults to 0, the same as Seed, when a payload omits both; the two fields are never
        ''' linked by any code in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
        ''' <summary>
        ''' Setting Seed does not reset Number, because each setter writes only its own field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeedField As Long
        
        '''<summary>
        '''Evento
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
        '''Descrição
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
        '''Formato
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Format() As String
            Get
                Return Me.FormatField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FormatField, value) <> true) Then
                    Me.FormatField = value
                    Me.RaisePropertyChanged("Format")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Incremento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Increment() As Integer
            Get
                Return Me.IncrementField
            End Get
            Set
                ' Value comparison: setting 1 over 1 raises nothing, while setting 2 over 1 stores
                ' the value and notifies once.
                If (Me.IncrementField.Equals(value) <> true) Then
                    Me.IncrementField = value
                    Me.RaisePropertyChanged("Increment")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Nome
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
        '''Número
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                Return Me.NumberField
            End Get
            Set
                ' Number may be set back to a lower value; no setter enforces that it only grows.
                If (Me.NumberField.Equals(value) <> true) Then
                    Me.NumberField = value
                    Me.RaisePropertyChanged("Number")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Inicialização
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seed() As Long
            Get
                Return Me.SeedField
            End Get
            Set
                ' Same Long value test as Number; only a changed seed notifies under the name
                ' Seed.
                If (Me.SeedField.Equals(value) <> true) Then
                    Me.SeedField = value
                    Me.RaisePropertyChanged("Seed")
                End If
            End Set
        End Property
    End Class
End Namespace
