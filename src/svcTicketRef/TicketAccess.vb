Option Strict On
Option Explicit On


Namespace svcTicketRef
    
    ''' <summary>
    ''' Data contract for a visitor ticket. Each setter raises PropertyChanged only when the new
    ''' value differs from the stored one: value types are compared with Equals, and strings and
    ''' objects by reference. DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketVisitante", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketVisitante
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members the service sends that this class does not declare, so they survive a
        ''' read, modify and send round trip through DataContractSerializer. NonSerialized keeps
        ''' this field out of binary serialization through the Serializable attribute, so extension
        ''' data is lost on that path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept data that lacks this field. In that
        ''' case the field stays at its default, which is Nothing here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCodeField As String
        
        ''' <summary>
        ''' Enum field that binary deserialization leaves at underlying value 0 when the data lacks
        ''' it. A new object starts at that same 0, so the first assignment of a 0-valued status
        ''' finds Equals True and raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketStatusField As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
        
        ''' <summary>
        ''' A plain Long identifier for the ticket type, unlike Ticket, which holds a TicketType
        ''' object. It is 0 both when unset and when absent from binary data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        ''' <summary>
        ''' Identifier held directly on this class, because TicketVisitante does not inherit Entity
        ''' and so has no inherited UID.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        ''' <summary>
        ''' Browsable(false) hides this property from property grids. Its setter stores the value
        ''' unconditionally and raises no change event.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns whatever the serializer or a caller last stored, or Nothing for an
                ' object created with New and never deserialized.
                Return Me.extensionDataField
            End Get
            Set
                ' The value is stored without an equality check, so PropertyChanged handlers hear
                ' nothing when extension data is replaced.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired is not set, so a missing element leaves the field at its default. Order is
        ''' not set, so members are written alphabetically within this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCode() As String
            Get
                ' Reads the field directly, so the result is Nothing when the element was absent
                ' from the message or nothing was ever assigned.
                Return Me.CredentialCodeField
            End Get
            Set
                ' The comparison is by reference, not by content. An equal string held in another
                ' instance still replaces the field and raises CredentialCode. Setting Nothing
                ' over Nothing raises no event.
                If (Object.ReferenceEquals(Me.CredentialCodeField, value) <> true) Then
                    ' Example: the field holds a string and the caller assigns Nothing.
                    ' ReferenceEquals returns False, so the field becomes Nothing and one
                    ' CredentialCode notification follows.
                    Me.CredentialCodeField = value
                    Me.RaisePropertyChanged("CredentialCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketStatus() As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
            Get
                ' Returns the stored enum value as is, including an underlying value that no enum
                ' member names, if code assigned one.
                Return Me.TicketStatusField
            End Get
            Set
                ' Enum Equals compares the underlying value. An absent status deserializes to
                ' underlying value 0, whether or not the enum names a member with that value.
                If (Me.TicketStatusField.Equals(value) <> true) Then
                    ' Example: the stored status has underlying value 0 and the caller sets a
                    ' member with underlying value 2. Equals is False, the field takes 2 and
                    ' TicketStatus is raised, while setting 2 again raises nothing.
                    Me.TicketStatusField = value
                    Me.RaisePropertyChanged("TicketStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                ' Plain read of the Long field, 0 until something assigns a different number.
                Return Me.TicketTypeUIDField
            End Get
            Set
                ' Long.Equals compares numbers, so the guard works by value: assigning 7 over 7
                ' raises nothing, and assigning 7 over 8 stores 7 and raises TicketTypeUID.
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                ' Reads the Long field. A new object returns 0 until a different value is
                ' assigned.
                Return Me.UIDField
            End Get
            Set
                ' An absent UID element deserializes to 0, so a 0 here cannot tell "not sent" from
                ' a sent 0.
                If (Me.UIDField.Equals(value) <> true) Then
                    ' Example: a new object holds UID 0 and the caller assigns 42. Equals is
                    ' False, the field takes 42 and UID is raised. A later assignment of 42 is
                    ' ignored.
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the setter that raised them, after the field has
        ''' already changed. An exception thrown by a handler leaves the new value stored and
        ''' surfaces from the property assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event is raised only after the field is assigned, so handlers read the new value.
        ''' The name passed must match the property name exactly, because bindings match on the
        ''' string. RaiseEvent does nothing when no handler is attached, which holds while the
        ''' serializer fills a newly created object through these setters.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is Me, so one handler attached to several TicketVisitante objects can tell
            ' which of them changed. The args carry only the property name, not the old or new
            ' value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Flat record from the Taltelor.Model.View namespace. Unlike Ticket, it holds status and type
    ''' as plain values rather than nested objects. TicketNumber is Integer while Ticket.Number is
    ''' Long, so copying between them needs CInt under Option Strict, and CInt throws
    ''' OverflowException outside the Int32 range.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketAccessImport", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketAccessImport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Of the classes here, Activity, User and Ticket declare no such field and rely on the one
        ''' inherited from Entity. This class does not inherit Entity, so it keeps its own.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Date field that stays at the default Date value, with Kind Unspecified, when binary data
        ''' lacks it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarStartDateField As Date
        
        ''' <summary>
        ''' String field, Nothing when absent. The setter stores the exact reference it is given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCodeField As String
        
        ''' <summary>
        ''' The Integer type limits this field to Int32 values. It reads 0 when absent from binary
        ''' data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketNumberField As Integer
        
        ''' <summary>
        ''' Sale date kept as its own Date, separate from UpdateDate and CalendarStartDate. It holds
        ''' the default Date value when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleDateField As Date
        
        ''' <summary>
        ''' Same enum type as TicketVisitante.TicketStatus and Ticket.Status, so status values move
        ''' between these classes by plain assignment, with no conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketStatusField As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
        
        ''' <summary>
        ''' Plain Long type identifier of the same type as TicketVisitante.TicketTypeUID, so it
        ''' copies across without conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        ''' <summary>
        ''' This class's own identifier. It does not inherit Entity, so Entity.UID is a separate
        ''' field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        ''' <summary>
        ''' Update timestamp declared on this class. It is not Entity.UpdateDate, which this class
        ''' does not inherit.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the stored extension data, or Nothing if neither the serializer nor a
                ' caller set it.
                Return Me.extensionDataField
            End Get
            Set
                ' Unconditional store with no notification, unlike every data member setter in
                ' this class.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalendarStartDate() As Date
            Get
                ' Reads the Date field. A new object returns the default Date value until a
                ' different one is assigned.
                Return Me.CalendarStartDateField
            End Get
            Set
                ' DateTime.Equals compares ticks only and ignores Kind. A value that differs from
                ' the stored one only in Kind is neither stored nor announced, so the field keeps
                ' its old Kind.
                If (Me.CalendarStartDateField.Equals(value) <> true) Then
                    ' Example: when the stored and assigned values differ in ticks, even by one
                    ' tick, Equals is False, so the new value is stored with its own Kind and
                    ' CalendarStartDate is raised.
                    Me.CalendarStartDateField = value
                    Me.RaisePropertyChanged("CalendarStartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCode() As String
            Get
                ' Returns the stored string reference or Nothing.
                Return Me.CredentialCodeField
            End Get
            Set
                ' Reference test: two separately built strings with the same characters count as
                ' different. Assigning one over the other raises CredentialCode even though the
                ' text is unchanged.
                If (Object.ReferenceEquals(Me.CredentialCodeField, value) <> true) Then
                    Me.CredentialCodeField = value
                    Me.RaisePropertyChanged("CredentialCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketNumber() As Integer
            Get
                ' Returns the Int32 value, which is 0 on a new object.
                Return Me.TicketNumberField
            End Get
            Set
                ' Example: a new object holds 0, so assigning 0 raises nothing, while assigning 15
                ' stores 15 and raises TicketNumber.
                If (Me.TicketNumberField.Equals(value) <> true) Then
                    Me.TicketNumberField = value
                    Me.RaisePropertyChanged("TicketNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSaleDate() As Date
            Get
                ' Returns the stored sale date. It equals the default Date value both when nothing
                ' was assigned and when the element was absent.
                Return Me.TicketSaleDateField
            End Get
            Set
                ' The same Kind rule as CalendarStartDate applies: only a different tick count is
                ' stored and announced.
                If (Me.TicketSaleDateField.Equals(value) <> true) Then
                    Me.TicketSaleDateField = value
                    Me.RaisePropertyChanged("TicketSaleDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketStatus() As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
            Get
                ' Returns the stored enum, with underlying value 0 on a new object.
                Return Me.TicketStatusField
            End Get
            Set
                ' Equals on the enum compares underlying values, so two members that share an
                ' underlying value count as equal and the assignment is dropped.
                If (Me.TicketStatusField.Equals(value) <> true) Then
                    Me.TicketStatusField = value
                    Me.RaisePropertyChanged("TicketStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                ' Returns the Long type identifier.
                Return Me.TicketTypeUIDField
            End Get
            Set
                ' Value comparison on Long. Assigning the current number is a no-op with no event.
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                ' Returns the identifier, 0 until assigned.
                Return Me.UIDField
            End Get
            Set
                ' Example: the field holds 10 and 11 is assigned. Equals is False, UID becomes 11
                ' and the UID notification follows.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                ' Returns the update timestamp as stored, with whatever Kind it had when last
                ' accepted.
                Return Me.UpdateDateField
            End Get
            Set
                ' A value that differs only in Kind is dropped here too, so the stored Kind stays
                ' from the last accepted assignment.
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run on the caller's thread inside the setter, one after another. Nothing here
        ''' marshals the call to another thread.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds PropertyChangedEventArgs from the passed name without checking that a
            ' property of that name exists.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Does not inherit Entity, so it carries its own UID, InsertUser, extension data and
    ''' PropertyChanged event. It is not among Entity's known types and cannot stand in for an
    ''' Entity in a message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AccessRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class AccessRegister
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Own extension data field. AccessRegister does not inherit Entity, so unknown members
        ''' sent for it are kept here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Access timestamp, holding the default Date value when absent from binary data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AccessDateField As Date
        
        ''' <summary>
        ''' Reference to an Activity, which is an Entity subtype. Deserializing it brings along that
        ''' Activity's Entity members and its Client, User and ActivityType objects when they are
        ''' present in the message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Taltelor.Validate.svcTicketRef.Activity
        
        ''' <summary>
        ''' Credential code as a plain string, alongside the Ticket object that carries its own
        ''' Credential. The two are independent fields, and nothing here keeps them consistent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCodeField As String
        
        ''' <summary>
        ''' User is an Entity subtype, so this nested user carries its own InsertUser and
        ''' UpdateUser, each of which is another User.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As Taltelor.Validate.svcTicketRef.User
        
        ''' <summary>
        ''' String identifier of a resource, Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResourceIDField As String
        
        ''' <summary>
        ''' Ticket reference. A Ticket in turn holds Calendar, Credential, TicketSale, TicketType
        ''' and Warehouse objects, so one AccessRegister can bring in a deep object graph.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketField As Taltelor.Validate.svcTicketRef.Ticket
        
        ''' <summary>
        ''' Long identifier declared here rather than inherited, 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the stored extension data or Nothing.
                Return Me.extensionDataField
            End Get
            Set
                ' Stored without comparison or notification.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AccessDate() As Date
            Get
                ' Reads the access timestamp as stored.
                Return Me.AccessDateField
            End Get
            Set
                ' As with every Date setter here, a value that differs only in Kind (Local, Utc,
                ' Unspecified) is dropped, because Equals ignores Kind.
                If (Me.AccessDateField.Equals(value) <> true) Then
                    ' Example: a new object holds the default Date value and a later time is
                    ' assigned. Equals is False, so the field changes and AccessDate is raised.
                    Me.AccessDateField = value
                    Me.RaisePropertyChanged("AccessDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Taltelor.Validate.svcTicketRef.Activity
            Get
                ' Returns the Activity reference held, or Nothing when absent.
                Return Me.ActivityField
            End Get
            Set
                ' Only identity is compared. Assigning a different Activity with identical
                ' contents still raises the event. Edits made inside the same Activity raise
                ' nothing on this record.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    ' Stores the caller's Activity object itself, so later reads of Activity
                    ' return that same instance and edits through either reference show in both.
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCode() As String
            Get
                ' Returns the stored string reference.
                Return Me.CredentialCodeField
            End Get
            Set
                ' Reference test on strings. Assigning Nothing when the field already holds
                ' Nothing raises nothing.
                If (Object.ReferenceEquals(Me.CredentialCodeField, value) <> true) Then
                    Me.CredentialCodeField = value
                    Me.RaisePropertyChanged("CredentialCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As Taltelor.Validate.svcTicketRef.User
            Get
                ' Returns the User held in this class's own InsertUser field, which is separate
                ' from any Entity.InsertUser.
                Return Me.InsertUserField
            End Get
            Set
                ' Identity comparison: assigning the same User object again raises nothing, while
                ' a distinct User with equal contents raises InsertUser.
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResourceID() As String
            Get
                ' Returns the resource identifier string or Nothing.
                Return Me.ResourceIDField
            End Get
            Set
                ' Example: the field holds Nothing and the caller assigns a string.
                ' ReferenceEquals is False, so the string is stored and ResourceID is raised.
                If (Object.ReferenceEquals(Me.ResourceIDField, value) <> true) Then
                    Me.ResourceIDField = value
                    Me.RaisePropertyChanged("ResourceID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ticket() As Taltelor.Validate.svcTicketRef.Ticket
            Get
                ' Returns the Ticket reference or Nothing.
                Return Me.TicketField
            End Get
            Set
                ' Only replacing the Ticket object raises Ticket here. Changing the Ticket's
                ' Status or Printed raises the event on the Ticket itself, not on this record.
                If (Object.ReferenceEquals(Me.TicketField, value) <> true) Then
                    Me.TicketField = value
                    Me.RaisePropertyChanged("Ticket")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                ' Returns the Long identifier.
                Return Me.UIDField
            End Get
            Set
                ' Numeric comparison, so assigning the current UID is ignored and raises no
                ' notification.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared on this class because AccessRegister has no base class that provides one.
        ''' Handlers attach to each instance separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes Me as the sender, so handlers receive the AccessRegister, not the nested
            ' Ticket or Activity.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Subtype of Entity with no event of its own; it raises the inherited PropertyChanged through
    ''' RaisePropertyChanged. DataContractSerializer writes the base Entity members before the
    ''' members declared here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Activity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Activity
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Client held by reference and compared by identity in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcTicketRef.Client
        
        ''' <summary>
        ''' Free text, Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Activity name string. Its setter compares by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' User object, an Entity subtype, so when serialized it brings its own InsertUser and
        ''' UpdateUser chain.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductorUserField As Taltelor.Validate.svcTicketRef.User
        
        ''' <summary>
        ''' Stored as a string, not a number or enum, so any text the service sends is accepted
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        ''' <summary>
        ''' Also a string. No parsing happens here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        ''' <summary>
        ''' Enum distinct from the ticket status enum, defaulting to underlying value 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As Taltelor.Validate.svcTicketRef.SimpleTypesActivityStatus
        
        ''' <summary>
        ''' Object reference, not an enum, so unlike Status it is compared by identity.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Taltelor.Validate.svcTicketRef.ActivityType
        
        ''' <summary>
        ''' Boolean defaulting to False when absent, so a missing element reads the same as an
        ''' explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseEcommerceField As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcTicketRef.Client
            Get
                ' Returns the Client object or Nothing.
                Return Me.ClientField
            End Get
            Set
                ' Replacing the Client with another object raises Client. Assigning the same
                ' object raises nothing.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                ' Returns the description string.
                Return Me.DescriptionField
            End Get
            Set
                ' Identity test: setting Description to a new string with the same text still
                ' raises the event.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                ' Returns the name string or Nothing.
                Return Me.NameField
            End Get
            Set
                ' Example: Name holds Nothing and Nothing is assigned. ReferenceEquals is True, so
                ' nothing is stored or raised.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProductorUser() As Taltelor.Validate.svcTicketRef.User
            Get
                ' Returns the producing User object.
                Return Me.ProductorUserField
            End Get
            Set
                ' Identity comparison: a different User instance with the same UID still counts as
                ' a change.
                If (Object.ReferenceEquals(Me.ProductorUserField, value) <> true) Then
                    Me.ProductorUserField = value
                    Me.RaisePropertyChanged("ProductorUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rating() As String
            Get
                ' Returns the rating text.
                Return Me.RatingField
            End Get
            Set
                ' Reference comparison on strings, not a comparison of their text.
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
                    Me.RatingField = value
                    Me.RaisePropertyChanged("Rating")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Release() As String
            Get
                ' Returns the release text.
                Return Me.ReleaseField
            End Get
            Set
                ' Example: the field holds a string and the same instance is assigned back.
                ' ReferenceEquals is True, and no Release notification is raised.
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
                    Me.ReleaseField = value
                    Me.RaisePropertyChanged("Release")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As Taltelor.Validate.svcTicketRef.SimpleTypesActivityStatus
            Get
                ' Returns the activity status enum.
                Return Me.StatusField
            End Get
            Set
                ' Enum Equals compares underlying values, so assigning the current status again is
                ' a no-op.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Taltelor.Validate.svcTicketRef.ActivityType
            Get
                ' Returns the ActivityType object or Nothing.
                Return Me.TypeField
            End Get
            Set
                ' Identity comparison on ActivityType, which is listed as a known type of Entity.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseEcommerce() As Boolean
            Get
                ' Returns the flag, which is False on a new object.
                Return Me.UseEcommerceField
            End Get
            Set
                ' Example: the flag is False and True is assigned. Equals is False, so the flag
                ' flips and UseEcommerce is raised once.
                If (Me.UseEcommerceField.Equals(value) <> true) Then
                    Me.UseEcommerceField = value
                    Me.RaisePropertyChanged("UseEcommerce")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The contract namespace here is Taltelor.Model.Security, unlike the other entities. It must
    ''' stay as is for the service's User data to bind.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Public Class User
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Guid value type stored inline in the User and compared by value in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        ''' <summary>
        ''' Client reference on the user, independent of Activity.Client. The two can point to
        ''' different objects.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcTicketRef.Client
        
        ''' <summary>
        ''' E-mail text stored exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        ''' <summary>
        ''' Boolean flag, False when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        ''' <summary>
        ''' Timestamp of last access, subject to the same Kind rule as the other Date setters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        ''' <summary>
        ''' Display name string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' String field. Its setter compares by reference, like the other strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        ''' <summary>
        ''' Seller reference. Seller is a known type of Entity.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Taltelor.Validate.svcTicketRef.Seller
        
        ''' <summary>
        ''' User name string, compared by reference in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        ''' <summary>
        ''' UserType object reference, compared by identity.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As Taltelor.Validate.svcTicketRef.UserType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                ' Returns the Guid value.
                Return Me.AuthKeyField
            End Get
            Set
                ' Guid.Equals compares all 16 bytes, so only a different key value raises AuthKey.
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    ' Example: the stored key and the assigned key differ in one byte. Equals is
                    ' False, so the field takes the new key and AuthKey is raised.
                    Me.AuthKeyField = value
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcTicketRef.Client
            Get
                ' Returns the Client object.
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
        Public Property EMail() As String
            Get
                ' Returns the e-mail string.
                Return Me.EMailField
            End Get
            Set
                ' Reference comparison only. Differences in case or whitespace are never examined,
                ' only object identity.
                If (Object.ReferenceEquals(Me.EMailField, value) <> true) Then
                    Me.EMailField = value
                    Me.RaisePropertyChanged("EMail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GenerateKey() As Boolean
            Get
                ' Returns the flag.
                Return Me.GenerateKeyField
            End Get
            Set
                ' Boolean Equals, so only a flip between True and False raises GenerateKey.
                If (Me.GenerateKeyField.Equals(value) <> true) Then
                    Me.GenerateKeyField = value
                    Me.RaisePropertyChanged("GenerateKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                ' Returns the stored last access time.
                Return Me.LastAccessField
            End Get
            Set
                ' Example: assigning a value with the same ticks but Kind Utc over a Local value
                ' gives Equals True, so the field stays Local and LastAccess is not raised.
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                ' Returns the name string.
                Return Me.NameField
            End Get
            Set
                ' Identity comparison on the name string.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                ' Returns the stored string.
                Return Me.PasswordField
            End Get
            Set
                ' Reference comparison, like the other string setters.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Taltelor.Validate.svcTicketRef.Seller
            Get
                ' Returns the Seller object.
                Return Me.SellerField
            End Get
            Set
                ' Identity comparison on Seller.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                ' Returns the user name string.
                Return Me.UserNameField
            End Get
            Set
                ' Example: the field holds one string and a new string with equal text is
                ' assigned. ReferenceEquals is False, so the new instance replaces the old one and
                ' UserName is raised.
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As Taltelor.Validate.svcTicketRef.UserType
            Get
                ' Returns the UserType object.
                Return Me.UserTypeField
            End Get
            Set
                ' UserType is compared by identity. Two UserType instances with the same UID still
                ' count as a change.
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    ' Stores the new UserType reference before the notification is raised.
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Nested objects are held by reference. Changing a member inside Calendar, Credential or
    ''' TicketSale does not raise Ticket's PropertyChanged, only replacing the object does.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Ticket", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Ticket
        Inherits Taltelor.Validate.svcTicketRef.Entity
        
        ''' <summary>
        ''' Calendar object reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarField As Taltelor.Validate.svcTicketRef.Calendar
        
        ''' <summary>
        ''' Credential object reference, separate from any CredentialCode string on AccessRegister.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialField As Taltelor.Validate.svcTicketRef.Credential
        
        ''' <summary>
        ''' Integer lot number, 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotField As Integer
        
        ''' <summary>
        ''' Long field, 0 when absent from binary data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumberField As Long
        
        ''' <summary>
        ''' Printed flag. An absent value reads as False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrintedField As Boolean
        
        ''' <summary>
        ''' Same enum as TicketVisitante.TicketStatus, so values copy across with no conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
        
        ''' <summary>
        ''' TicketSale reference. TicketSale is listed as a known type of Entity.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleField As Taltelor.Validate.svcTicketRef.TicketSale
        
        ''' <summary>
        ''' TicketType object, where TicketVisitante and TicketAccessImport hold only a Long type
        ''' identifier.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeField As Taltelor.Validate.svcTicketRef.TicketType
        
        ''' <summary>
        ''' Decimal amount, 0 when absent. Decimal keeps its scale, which matters in the Value
        ''' setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        ''' <summary>
        ''' Warehouse reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Taltelor.Validate.svcTicketRef.Warehouse
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Calendar() As Taltelor.Validate.svcTicketRef.Calendar
            Get
                ' Returns the Calendar object.
                Return Me.CalendarField
            End Get
            Set
                ' Identity comparison, so only a different Calendar instance raises Calendar.
                If (Object.ReferenceEquals(Me.CalendarField, value) <> true) Then
                    Me.CalendarField = value
                    Me.RaisePropertyChanged("Calendar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Credential() As Taltelor.Validate.svcTicketRef.Credential
            Get
                ' Returns the Credential object.
                Return Me.CredentialField
            End Get
            Set
                ' Identity comparison on Credential. Edits inside the same Credential raise
                ' nothing here.
                If (Object.ReferenceEquals(Me.CredentialField, value) <> true) Then
                    Me.CredentialField = value
                    Me.RaisePropertyChanged("Credential")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Lot() As Integer
            Get
                ' Returns the lot number.
                Return Me.LotField
            End Get
            Set
                ' Example: Lot holds 3 and 3 is assigned. Equals is True, so nothing changes.
                If (Me.LotField.Equals(value) <> true) Then
                    Me.LotField = value
                    Me.RaisePropertyChanged("Lot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Number() As Long
            Get
                ' Returns the ticket number.
                Return Me.NumberField
            End Get
            Set
                ' Long comparison by value. An equal number raises no Number notification.
                If (Me.NumberField.Equals(value) <> true) Then
                    Me.NumberField = value
                    Me.RaisePropertyChanged("Number")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Printed() As Boolean
            Get
                ' Returns the printed flag.
                Return Me.PrintedField
            End Get
            Set
                ' Only a flip between True and False raises Printed.
                If (Me.PrintedField.Equals(value) <> true) Then
                    Me.PrintedField = value
                    Me.RaisePropertyChanged("Printed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As Taltelor.Validate.svcTicketRef.SimpleTypesTicketStatus
            Get
                ' Returns the ticket status enum.
                Return Me.StatusField
            End Get
            Set
                ' Underlying-value comparison, as in the other status setters.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSale() As Taltelor.Validate.svcTicketRef.TicketSale
            Get
                ' Returns the TicketSale object.
                Return Me.TicketSaleField
            End Get
            Set
                ' Identity comparison on TicketSale.
                If (Object.ReferenceEquals(Me.TicketSaleField, value) <> true) Then
                    Me.TicketSaleField = value
                    Me.RaisePropertyChanged("TicketSale")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketType() As Taltelor.Validate.svcTicketRef.TicketType
            Get
                ' Returns the TicketType object.
                Return Me.TicketTypeField
            End Get
            Set
                ' Identity comparison: a different TicketType instance with the same contents
                ' still raises TicketType.
                If (Object.ReferenceEquals(Me.TicketTypeField, value) <> true) Then
                    Me.TicketTypeField = value
                    Me.RaisePropertyChanged("TicketType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns Value with the scale it was stored with.
                Return Me.ValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. With 12.5 stored, setting
                ' 12.50 gives Equals True, so the field keeps 12.5 (scale 1) and no event is
                ' raised.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the Warehouse object.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warehouse() As Taltelor.Validate.svcTicketRef.Warehouse
            Get
                ' Returns the field as held, or Nothing when absent.
                Return Me.WarehouseField
            End Get
            Set
                ' Identity comparison on Warehouse.
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Every type listed below may appear wherever Entity or a subtype is declared in a message.
    ''' Removing one makes the serializer reject incoming data that names that type. Name and
    ''' Namespace must match the service contract exactly, or the service's data will not bind to
    ''' this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Entity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Attraction)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.AttractionGenre)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Calendar)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Credential)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.CredentialCoder)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.CredentialModel)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.CredentialModelType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Hall)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.HallType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Numerator)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.SeatingMap)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Sector)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.TicketLayout)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.TicketSale)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.TicketSalePayment)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.TicketType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.ActivityType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Client)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Seller)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.User)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.UserType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.CashRegister)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Warehouse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Activity)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcTicketRef.Ticket))>  _
    Public Class Entity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single extension data store for the whole object. Unknown members sent for an Activity,
        ''' User or Ticket at any level of its hierarchy land here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Boolean, False when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InactiveField As Boolean
        
        ''' <summary>
        ''' Insert timestamp, holding the default Date value when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertDateField As Date
        
        ''' <summary>
        ''' User itself inherits Entity, so a User's InsertUser is another User. The contract does
        ''' not set IsReference, so a cycle in this graph fails to serialize unless reference
        ''' preservation is enabled in the serializer settings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As Taltelor.Validate.svcTicketRef.User
        
        ''' <summary>
        ''' Identifier shared by all subtypes. Activity, User and Ticket read and write this field
        ''' through the inherited UID property.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        ''' <summary>
        ''' Update timestamp, holding the default Date value when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        ''' <summary>
        ''' Another User reference, so the cycle note on InsertUserField applies here too.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUserField As Taltelor.Validate.svcTicketRef.User
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the stored extension data or Nothing.
                Return Me.extensionDataField
            End Get
            Set
                ' Stored without comparison or notification, for this class and all of its
                ' subtypes.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Inactive() As Boolean
            Get
                ' Returns the flag.
                Return Me.InactiveField
            End Get
            Set
                ' Example: Inactive is False and True is assigned. The flag flips and Inactive is
                ' raised through this class's event.
                If (Me.InactiveField.Equals(value) <> true) Then
                    Me.InactiveField = value
                    Me.RaisePropertyChanged("Inactive")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertDate() As Date
            Get
                ' Returns the insert timestamp.
                Return Me.InsertDateField
            End Get
            Set
                ' A value that differs only in Kind is dropped. A different tick count is stored
                ' and raises InsertDate.
                If (Me.InsertDateField.Equals(value) <> true) Then
                    Me.InsertDateField = value
                    Me.RaisePropertyChanged("InsertDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As Taltelor.Validate.svcTicketRef.User
            Get
                ' Returns the inserting User or Nothing.
                Return Me.InsertUserField
            End Get
            Set
                ' Identity comparison on User.
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                ' Returns the identifier that every subtype shares.
                Return Me.UIDField
            End Get
            Set
                ' Example: a Ticket holds UID 0 and 9 is assigned. The field takes 9 and UID is
                ' raised with the Ticket as the sender.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                ' Returns the update timestamp.
                Return Me.UpdateDateField
            End Get
            Set
                ' Same Kind rule as InsertDate.
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateUser() As Taltelor.Validate.svcTicketRef.User
            Get
                ' Returns the updating User or Nothing.
                Return Me.UpdateUserField
            End Get
            Set
                ' Identity comparison, so assigning the same User again raises nothing.
                If (Object.ReferenceEquals(Me.UpdateUserField, value) <> true) Then
                    Me.UpdateUserField = value
                    Me.RaisePropertyChanged("UpdateUser")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Derived classes cannot raise this event directly. Activity, User and Ticket go through
        ''' the protected RaisePropertyChanged instead.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Sender is Me, so when a Ticket raises the event the sender is the Ticket object, and
        ''' handlers can test its type to tell the subtypes apart.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
